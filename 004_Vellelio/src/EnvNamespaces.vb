' Inside any Vellelio.* namespace the name Env finds 007's namespace Vellelio.Env before the imports
' are read, so the parts' calls Env.User, Env.Initialize... would miss Configuration.Env. As 002
' does for its own namespace (Vellelio.Commerce.Sistema.Env), each namespace of the parts that
' call Env holds an Env that is Configuration.Env: its Shared members, events and enums are
' reached through it unchanged.

Namespace UI
    Public Class Env
        Inherits Configuration.Env
    End Class
End Namespace

Namespace MailFax
    Public Class Env
        Inherits Configuration.Env
    End Class
End Namespace

Namespace Orologio
    Public Class Env
        Inherits Configuration.Env
    End Class
End Namespace

Namespace SharePoint
    Public Class Env
        Inherits Configuration.Env
    End Class
End Namespace

Namespace Spool
    Public Class Env
        Inherits Configuration.Env
    End Class
End Namespace

Namespace Utilities
    Public Class Env
        Inherits Configuration.Env
    End Class
End Namespace
