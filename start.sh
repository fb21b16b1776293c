#!/usr/bin/env bash
# Builds and starts the program under Mono, with the folder of the program as working directory.
# Without a display it starts under Xvfb.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
dotnet build "$here/src/HMDA.vbproj" -nologo -v q
# Stand-ins for explorer.exe and "Encryption Utility.exe": Mono's Process.Start finds a program named
# without a folder in the working folder (the folder of HMDA.exe, below), so they are built there.
for stub in Explorer EncryptionUtility; do dotnet build "$here/stubs/$stub/$stub.vbproj" -nologo -v q -o "$here/src/bin/Debug"; done
# notepad.exe (View Error Log, the duplicate log of Move LARs), found the same way.
dotnet build "$here/stubs/Notepad/Notepad.vbproj" -nologo -v q -o "$here/src/bin/Debug"
# Windows keeps this key; frmMain reads and restores it at start-up. Mono's registry starts empty.
key="$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/wintrust/trust providers/software publishing"
if [ ! -f "$key/values.xml" ]; then
    mkdir -p "$key"
    printf '<values>\n<value name="State"\ntype="int">146432</value>\n</values>\n' > "$key/values.xml"
fi
export MONO_IOMAP=all
# Without an input method on the display (Xvfb), keys typed into the forms are otherwise lost.
export MONO_WINFORMS_XIM_STYLE=disabled
cd "$here/src/bin/Debug"
if [ -z "${DISPLAY:-}" ]; then
    exec xvfb-run -a -s "-screen 0 1280x1024x24" mono HMDA.exe "$@"
fi
exec mono HMDA.exe "$@"
