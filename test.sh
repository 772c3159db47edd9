#!/bin/bash
# Builds RENVAREN, its stand-ins and tests; starts a fresh SQL Server stand-in and runs the tests under Xvfb.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build tests/RenvarenTests.vbproj -nologo -v q -clp:ErrorsOnly
export RENVAREN_SQL_PORT=${RENVAREN_SQL_PORT:-14331}
DATA=$(mktemp -d)
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll "$RENVAREN_SQL_PORT" "$DATA/renvaren.db" src/Database/schema.sql > "$DATA/sqlserver.log" 2>&1 &
SERVER=$!
trap 'kill $SERVER 2>/dev/null; rm -rf "$DATA"' EXIT
for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$RENVAREN_SQL_PORT) 2>/dev/null && break; sleep 0.2; done
cd tests/bin/Debug/net48
# Mono's WinForms may throw while tearing down the forms at exit: the runner's closing line decides.
XDG_DATA_HOME="$DATA" MONO_IOMAP=all xvfb-run -a mono RenvarenTests.exe "$@" 2>&1 | tee "$DATA/out.txt" || true
grep -qE '^[0-9]+ passed, 0 failed$' "$DATA/out.txt"
