#!/usr/bin/env bash
# Sets up and starts the ConexionRemota service stand-in on this machine (run as root):
#   setup.sh FOLDER USUARIO CUENTA PASSWORD
# Points the brand host names at 127.0.0.1 in /etc/hosts, makes a self-signed certificate for
# them, trusts it for Mono, builds the service and starts it on port 443, serving the invoices in
# FOLDER to those credentials. Its output goes to /tmp/conexionremota/service.log.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
folder="$1" usuario="$2" cuenta="$3" password="$4"
hosts="cr-fd.example cr-fi.example cr-fl.example cr-fy.example"
work=/tmp/conexionremota
mkdir -p "$work" "$folder"

grep -q "cr-fd.example" /etc/hosts || echo "127.0.0.1 $hosts" >> /etc/hosts

if [ ! -f "$work/server.pfx" ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=cr-fd.example" \
        -addext "subjectAltName=$(echo $hosts | sed 's/\([^ ]*\)/DNS:\1/g; s/ /,/g')" \
        -keyout "$work/server.key" -out "$work/server.crt" 2>/dev/null
    openssl pkcs12 -export -in "$work/server.crt" -inkey "$work/server.key" -out "$work/server.pfx" \
        -passout pass: -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1
    cp "$work/server.crt" /usr/local/share/ca-certificates/conexionremota.crt
    update-ca-certificates >/dev/null
fi

dotnet build "$here/ConexionRemota.vbproj" -nologo -v q >/dev/null
pkill -f "ConexionRemota.exe" || true
nohup mono "$here/bin/Debug/net48/ConexionRemota.exe" "$folder" "$usuario" "$cuenta" "$password" "$work/server.pfx" 443 > "$work/service.log" 2>&1 &
for _ in $(seq 1 50); do
    if (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null; then echo "ConexionRemota stand-in running: $folder"; exit 0; fi
    sleep 0.2
done
cat "$work/service.log"
exit 1
