#!/bin/bash
# Builds RENVAREN, its stand-ins and tests; starts a fresh SQL Server stand-in and the SMTP stand-in, and runs the tests
# under Xvfb. Needs root the first time: the SMTP set-up writes the hosts file and the trusted certificates.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/SmtpServer/SmtpServer.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build tests/RenvarenTests.vbproj -nologo -v q -clp:ErrorsOnly
bash stubs/SmtpServer/setup.sh run
export RENVAREN_SQL_PORT=${RENVAREN_SQL_PORT:-14331}
DATA=$(mktemp -d)
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll "$RENVAREN_SQL_PORT" "$DATA/renvaren.db" src/Database/schema.sql > "$DATA/sqlserver.log" 2>&1 &
SERVERS=$!
if (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; then
  export RENVAREN_MAIL_DIR=$PWD/run/mail   # the start command's SMTP stand-in is already serving
else
  export RENVAREN_MAIL_DIR=$DATA/mail
  OPENSSL_CONF=stubs/SmtpServer/openssl.cnf dotnet stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll 587 run/smtp.pfx "$RENVAREN_MAIL_DIR" > "$DATA/smtp.log" 2>&1 &
  SERVERS="$SERVERS $!"
fi
trap 'kill $SERVERS 2>/dev/null; rm -rf "$DATA"' EXIT
for p in $RENVAREN_SQL_PORT 587; do
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$p) 2>/dev/null && break; sleep 0.2; done
done
cd tests/bin/Debug/net48
mkdir -p "C:/GARVETOR-SFT/PDFs"   # Mono reads the code's C:\GARVETOR-SFT\PDFs as this relative folder
# Mono's WinForms may throw while tearing down the forms at exit: the runner's closing line decides. HOME is the run's
# own, so Mono's open-file dialog does not start in a folder an earlier run remembered and that is gone.
HOME="$DATA" XDG_DATA_HOME="$DATA" MONO_IOMAP=all xvfb-run -a mono RenvarenTests.exe "$@" 2>&1 | tee "$DATA/out.txt" || true
grep -qE '^[0-9]+ passed, 0 failed$' "$DATA/out.txt"
