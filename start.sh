#!/usr/bin/env bash
# Builds and starts Bestemming GTW under Mono with the stand-ins from stubs/: AceIt in the registry
# (when it has none yet), the MSTS stand-in registered as an MSTS installation registers itself, and
# the update server as downloads.example on 127.0.0.1.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/BestemmingGTW.vbproj
dotnet build stubs/aceit/aceit.vbproj
csharp -e "var k = @\"HKEY_LOCAL_MACHINE\SOFTWARE\GTW\";
  if (Microsoft.Win32.Registry.GetValue(k, \"AceIt\", null) == null) Microsoft.Win32.Registry.SetValue(k, \"AceIt\", \"$PWD/stubs/aceit/bin/Debug/net48\");
  Microsoft.Win32.Registry.SetValue(@\"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Microsoft Games\Train Simulator\1.0\", \"Path\", \"$PWD/stubs/msts\");"
grep -q "downloads.example" /etc/hosts || echo "127.0.0.1 downloads.example" >> /etc/hosts
python3 -m http.server 80 --bind 127.0.0.1 --directory stubs/updateserver >/dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then
  MONO_IOMAP=all mono "Bestemming GTW.exe"
else
  MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "Bestemming GTW.exe"
fi
