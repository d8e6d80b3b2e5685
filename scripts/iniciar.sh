#!/bin/bash
# Starts DemoCSLA as a user runs it: the local MariaDB (with the schema on a new database), then
# the program under Mono on the user's display, or under Xvfb when there is none.
set -e
cd "$(dirname "$0")/.."
[ -f 002_DemoCSLAWindows/src/bin/Debug/net48/DemoCSLAWindows.exe ] || dotnet build DemoCSLA.slnx -nologo -v q
scripts/mariadb.sh
X=()
[ -z "$DISPLAY" ] && X=(xvfb-run -a -s "-screen 0 1280x1024x24")
cd 002_DemoCSLAWindows/src/bin/Debug/net48
LANG=es_ES.UTF-8 exec "${X[@]}" mono DemoCSLAWindows.exe
