#!/bin/bash
# bash run.sh test   builds GalriFen and its tests, and runs the tests under mono and Xvfb.
# bash run.sh start  builds GalriFen, starts the SMTP stand-in (stubs/smtp_server.py), which writes each
#                    report it gets into mail/ beside this script, and opens the window in the current
#                    folder with its mail host pointed at the stand-in (xvfb-run without a display).
set -e
[[ $1 == test || $1 == start ]] || { echo "usage: bash run.sh test|start" >&2; exit 2; }
root=$(cd "$(dirname "$0")" && pwd)
here=$PWD
dotnet build "$root/tests/GalriFen.Tests.vbproj" -nologo -v q
# The stand-in's certificate for localhost, made anew and trusted by Mono in a store of this run's own,
# beside the tests (xunit runs them in their own folder) or the program's copy.
run=$root/tests/bin/$([[ $1 == test ]] && echo Debug/net48 || echo start)
mkdir -p "$run" && cd "$run" && rm -rf config app
openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj /CN=localhost -addext subjectAltName=DNS:localhost \
  -keyout key.pem -out cert.pem 2>/dev/null
export XDG_CONFIG_HOME=$run/config
cert-sync --user cert.pem >/dev/null
if [[ $1 == test ]]; then
  xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    "$root/tests/bin/Debug/net48/GalriFen.Tests.dll" -parallel none
else
  /usr/bin/python3 "$root/stubs/smtp_server.py" --cert cert.pem --key key.pem \
    --user '<smtp-user>' --password '<smtp-password>' "$root/mail" &
  trap "kill $!" EXIT
  cp -r "$root/src/bin/Debug/net48" app
  sed -i 's/host="smtp.hostinger.com"/host="localhost"/' app/GalriFen.exe.config
  cd "$here"
  if [ -n "$DISPLAY" ]; then mono "$run/app/GalriFen.exe"; else xvfb-run -a mono "$run/app/GalriFen.exe"; fi
fi
