#!/bin/bash
# Builds every project and runs every test: xunit under Mono against the local MariaDB and
# PostgreSQL, with the windows under Xvfb when no display is set.
set -e
cd "$(dirname "$0")/.."
dotnet build DemoCSLA.slnx -nologo -v q
scripts/mariadb.sh DemoCSLA_Pruebas
scripts/postgresql.sh
RUNNER=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
X=()
[ -z "$DISPLAY" ] && X=(xvfb-run -a -s "-screen 0 1280x1024x24")
cd tests/bin/Debug/net48
set +e
LANG=es_ES.UTF-8 "${X[@]}" mono "$RUNNER" DemoCSLA.Tests.dll -noshadow | tee resultado.txt
ESTADO=${PIPESTATUS[0]}
awk -F'[:,]' '/Total:/ {print $2-$4-$6-$8 " passed, " $4+$6 " failed"}' resultado.txt
exit "$ESTADO"
