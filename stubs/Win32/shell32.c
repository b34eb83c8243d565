/*
 * Stand-in for shell32.dll (Win32), reached from Mono through the dllmap beside the 018 installer
 * assembly (018_My/src/Vellelio.Orologio.Setup.CustomAction.dll.config). Built by 018's build as a
 * library of its own, libshell32.so, since the installer stands apart from the framework (007) that
 * carries libVellelioWin32.so.
 * Only the entry point the installer calls: SHGetSpecialFolderPathA for the all-users folders it
 * names (CSIDL_COMMON_*). They lie under the all-users profile, $ALLUSERSPROFILE (as on Windows;
 * default $HOME/All Users), in the classic layout:
 *   COMMON_DESKTOP  0x19  <profile>/Desktop
 *   COMMON_STARTMENU 0x16 <profile>/Start Menu
 *   COMMON_PROGRAMS 0x17  <profile>/Start Menu/Programs
 *   COMMON_STARTUP  0x18  <profile>/Start Menu/Programs/Startup
 * On Windows these folders always exist; here a folder is made when first asked for. Shortcuts go
 * there through the WScript.Shell stand-in (stubs/WScriptShell), which this library loads with it
 * as shell32 does ole32 on Windows, so that COM activation finds it.
 */
#include <errno.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>

#define MAX_PATH 260

static int make_dirs(char *path)
{
    char *p;
    for (p = path + 1; *p; p++) {
        if (*p != '/')
            continue;
        *p = 0;
        if (mkdir(path, 0755) != 0 && errno != EEXIST) {
            *p = '/';
            return 0;
        }
        *p = '/';
    }
    return mkdir(path, 0755) == 0 || errno == EEXIST;
}

int SHGetSpecialFolderPathA(void *hwnd, char *path, int csidl, int create)
{
    const char *sub, *profile = getenv("ALLUSERSPROFILE");
    char folder[MAX_PATH * 2];
    (void)hwnd;
    (void)create;
    switch (csidl) {
    case 0x19: sub = "Desktop"; break;
    case 0x16: sub = "Start Menu"; break;
    case 0x17: sub = "Start Menu/Programs"; break;
    case 0x18: sub = "Start Menu/Programs/Startup"; break;
    default: return 0;
    }
    if (profile && *profile)
        snprintf(folder, sizeof folder, "%s/%s", profile, sub);
    else
        snprintf(folder, sizeof folder, "%s/All Users/%s", getenv("HOME") ? getenv("HOME") : "", sub);
    if (strlen(folder) >= MAX_PATH || !make_dirs(folder))
        return 0;
    strcpy(path, folder);
    return 1;
}
