#!/usr/bin/env bash
# Mail servers for 008's tests and runs, from Debian's packages (python3-aiosmtpd, dovecot-pop3d), private to DIR:
#   bash .ci/mail.sh start DIR    (as root: the SMTP server listens on port 25)
#   bash .ci/mail.sh stop DIR
# SMTP: aiosmtpd on port 25 of a loopback address of its own (127.a.b.c, so that runs side by side do not
# meet; SmtpClient takes only the host), delivering every message into the Maildir DIR/mail/Maildir.
# POP3: dovecot on a free port of 127.0.0.1, one user whose mailbox is that Maildir.
# start is idempotent and writes DIR/env with VELLELIO_SMTP_HOST, VELLELIO_MAILDIR, VELLELIO_POP3_HOST,
# VELLELIO_POP3_PORT, VELLELIO_POP3_USER and VELLELIO_POP3_PASSWORD.
set -euo pipefail
action=$1
dir=$(realpath -m "$2")
alive() { [ -f "$1" ] && kill -0 "$(cat "$1")" 2>/dev/null; }
free_port() { python3 -c 'import socket; s=socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])'; }
case $action in
start)
  mkdir -p "$dir/mail/Maildir/new" "$dir/mail/Maildir/cur" "$dir/mail/Maildir/tmp" "$dir/dovecot/run" "$dir/dovecot/state"
  chmod 755 "$dir"
  [ "$(id -u)" = 0 ] && chown -R dovecot:dovecot "$dir/mail"
  if ! alive "$dir/smtp.pid"; then
    for attempt in 1 2 3 4 5; do
      host=127.$((RANDOM % 250 + 1)).$((RANDOM % 250 + 1)).$((RANDOM % 250 + 2))
      nohup /usr/bin/aiosmtpd -n -l "$host:25" -c aiosmtpd.handlers.Mailbox "$dir/mail/Maildir" >"$dir/smtp.log" 2>&1 &
      echo $! > "$dir/smtp.pid"
      for _ in $(seq 1 100); do
        python3 -c "import socket,sys; s=socket.socket(); sys.exit(s.connect_ex(('$host', 25)))" && break
        alive "$dir/smtp.pid" || break
        sleep 0.1
      done
      if alive "$dir/smtp.pid"; then echo "$host" > "$dir/smtp.host"; break; fi
    done
    alive "$dir/smtp.pid" || { cat "$dir/smtp.log" >&2; echo "the SMTP server did not start" >&2; exit 1; }
  fi
  if ! alive "$dir/dovecot/run/master.pid"; then
    [ -f "$dir/pop3.password" ] || od -An -N12 -tx1 /dev/urandom | tr -d ' \n' > "$dir/pop3.password"
    echo "vellelio:{PLAIN}$(cat "$dir/pop3.password")::::::" > "$dir/dovecot/passwd"
    port=$(free_port)
    cat > "$dir/dovecot/dovecot.conf" <<EOT
base_dir = $dir/dovecot/run
state_dir = $dir/dovecot/state
log_path = $dir/dovecot/dovecot.log
protocols = pop3
listen = 127.0.0.1
ssl = no
disable_plaintext_auth = no
auth_mechanisms = plain
passdb {
  driver = passwd-file
  args = scheme=PLAIN $dir/dovecot/passwd
}
userdb {
  driver = static
  args = uid=dovecot gid=dovecot home=$dir/mail
}
mail_location = maildir:$dir/mail/Maildir
first_valid_uid = 1
service pop3-login {
  inet_listener pop3 {
    address = 127.0.0.1
    port = $port
  }
}
EOT
    /usr/sbin/dovecot -c "$dir/dovecot/dovecot.conf"
    echo "$port" > "$dir/pop3.port"
    for _ in $(seq 1 100); do
      python3 -c "import socket,sys; s=socket.socket(); sys.exit(s.connect_ex(('127.0.0.1', $port)))" && break
      sleep 0.1
    done
  fi
  cat > "$dir/env" <<EOT
export VELLELIO_SMTP_HOST=$(cat "$dir/smtp.host")
export VELLELIO_MAILDIR=$dir/mail/Maildir
export VELLELIO_POP3_HOST=127.0.0.1
export VELLELIO_POP3_PORT=$(cat "$dir/pop3.port")
export VELLELIO_POP3_USER=vellelio
export VELLELIO_POP3_PASSWORD=$(cat "$dir/pop3.password")
EOT
  ;;
stop)
  if alive "$dir/smtp.pid"; then kill "$(cat "$dir/smtp.pid")"; fi
  rm -f "$dir/smtp.pid"
  if alive "$dir/dovecot/run/master.pid"; then /usr/sbin/dovecot -c "$dir/dovecot/dovecot.conf" stop || true; fi
  ;;
*)
  echo "usage: mail.sh start|stop DIR" >&2; exit 2 ;;
esac
