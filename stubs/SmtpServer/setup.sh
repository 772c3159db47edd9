#!/bin/bash
# Makes this machine serve the program's mail host: points secure.emailsrvr.com at 127.0.0.1 (hosts file) and makes a
# certificate for that name, trusted by the system and by Mono, for the SMTP stand-in. Usage: setup.sh <folder for smtp.pfx>
set -eo pipefail
HOST=secure.emailsrvr.com
DIR=$1
mkdir -p "$DIR"
grep -q " $HOST\$" /etc/hosts || echo "127.0.0.1 $HOST" >> /etc/hosts
CRT=/usr/local/share/ca-certificates/renvaren-smtp.crt
if [ ! -f "$DIR/smtp.pfx" ] || ! cmp -s "$DIR/smtp.crt" $CRT; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=$HOST" -addext "subjectAltName=DNS:$HOST" \
    -keyout "$DIR/smtp.key" -out "$DIR/smtp.crt" 2>/dev/null
  openssl pkcs12 -export -out "$DIR/smtp.pfx" -inkey "$DIR/smtp.key" -in "$DIR/smtp.crt" -passout pass:
  mkdir -p /usr/local/share/ca-certificates && cp "$DIR/smtp.crt" $CRT
  update-ca-certificates >/dev/null 2>&1
  cert-sync --quiet /etc/ssl/certs/ca-certificates.crt
fi
