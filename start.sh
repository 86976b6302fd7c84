#!/usr/bin/env bash
# Builds JK00 and starts it against the update server stand-in on this machine.
set -e
cd "$(dirname "$0")"
dotnet build src/JK00.vbproj -nologo -v q
exe=src/bin/Debug/net48/JK00.exe
# Both server settings point at the FTP stand-in.
sed -i 's#<value>ftp://[^<]*</value>#<value>ftp://127.0.0.1:2121/</value>#' "$exe.config"
if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 1920x1080x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    sleep 1
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/2121) 2>/dev/null; then
    /usr/bin/python3 stubs/ftp_server.py >/dev/null 2>&1 &
    sleep 1
fi
# A local module folder: placeholder JK00 and JK01 modules and the uninstaller stand-in. Where
# unset, FD_Jksoft points at it and JK00's installed version is its own (Mono keeps HKCU under
# ~/.mono/registry).
modules="$HOME/JK_Soft/"
mkdir -p "$modules"
touch "$modules/JK00.dll" "$modules/JK01.dll"
cp stubs/JK_Uninstall.exe "$modules"
JK_MODULES="$modules" csharp -e '
foreach (var value in new[] { new[] { "JK_Soft", "FD_Jksoft", Environment.GetEnvironmentVariable("JK_MODULES") },
                              new[] { "JK00", "NOWVER", "20220308" } }) {
    var key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(@"SOFTWARE\" + value[0]);
    if (key.GetValue(value[1]) == null) key.SetValue(value[1], value[2]);
    key.Close();
}'
exec mono "$exe"
