#!/bin/bash
# Builds the program, starts the router stand-in (127.0.0.1:8728, user admin, password admin) and
# the web stand-in (127.0.0.1:8000 over stubs/web), runs the program, and stops both when it ends.
set -e
cd "$(dirname "$0")"
dotnet build src/AppForms.vbproj -nologo -v q
dotnet build stubs/RouterStub/RouterStub.vbproj -nologo -v q
mono stubs/RouterStub/bin/Debug/net48/RouterStub.exe 8728 admin admin stubs/RouterStub/seed.txt > /tmp/routerstub.log &
router=$!
python3 -m http.server 8000 --bind 127.0.0.1 --directory stubs/web > /dev/null 2>&1 &
web=$!
trap 'kill $router $web 2> /dev/null' EXIT
export PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
sleep 1
if [ -n "$DISPLAY" ]; then
  mono src/bin/Debug/net48/AppForms.exe
else
  xvfb-run -a -s "-screen 0 1280x800x24" mono src/bin/Debug/net48/AppForms.exe
fi
