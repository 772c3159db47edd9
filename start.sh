#!/bin/bash
# Starts RENVAREN on this machine: installs Mono and Xvfb when missing, builds when needed, starts the SQL Server
# stand-in (database in run/renvaren.db, made from src/Database/schema.sql) and the SMTP stand-in (mail kept in
# run/mail), installs this machine's settings the first time, and opens the program (under Xvfb when there is no display).
set -eo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v openssl >/dev/null || ! command -v xdg-open >/dev/null; then
  apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete xvfb libgdiplus openssl ca-certificates xdg-utils
fi
[ -f tests/bin/Debug/net48/RenvarenTests.exe ] || dotnet build tests/RenvarenTests.vbproj -nologo -v q
[ -f stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll ] || dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
[ -f stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll ] || dotnet build stubs/SmtpServer/SmtpServer.vbproj -nologo -v q
PORT=14330
mkdir -p run "run/C:/GARVETOR-SFT/PDFs"   # Mono reads the code's C:\GARVETOR-SFT\PDFs relative to run/
bash stubs/SmtpServer/setup.sh run
if ! (exec 3<>/dev/tcp/127.0.0.1/$PORT) 2>/dev/null; then
  nohup dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll $PORT run/renvaren.db src/Database/schema.sql > run/sqlserver.log 2>&1 &
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$PORT) 2>/dev/null && break; sleep 0.2; done
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; then
  OPENSSL_CONF=stubs/SmtpServer/openssl.cnf nohup dotnet stubs/SmtpServer/bin/Debug/net10.0/SmtpServer.dll 587 run/smtp.pfx run/mail > run/smtp.log 2>&1 &
fi
EXE=$PWD/tests/bin/Debug/net48/RENVAREN.exe
mono tests/bin/Debug/net48/RenvarenTests.exe --settings "$EXE"
export MONO_IOMAP=all LANG=es_MX.UTF-8
cd run
if [ -n "$DISPLAY" ]; then mono "$EXE"; else xvfb-run -a mono "$EXE"; fi
