#!/usr/bin/env bash
# Stand-in for the file server files.example: Debian's nginx serves a folder over HTTPS on 127.0.0.1:443,
# with a self-signed certificate made here and trusted by the system and by Mono, and the name sent
# to 127.0.0.1 by the hosts file. Run as root. Usage: stubs/files-example.sh [folder]
# The folder (default stubs/www) holds launcher/, the files that https://files.example/launcher/ serves.
set -e
root=$(cd "${1:-$(dirname "$0")/www}" && pwd)
run=${TMPDIR:-/tmp}/files.example
[ -f "$run/nginx.pid" ] && kill "$(cat "$run/nginx.pid")" 2>/dev/null && sleep 1
mkdir -p "$run"
openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj /CN=files.example \
  -addext subjectAltName=DNS:files.example -keyout "$run/key.pem" -out "$run/cert.pem" 2>/dev/null
cp "$run/cert.pem" /usr/local/share/ca-certificates/files.example.crt
update-ca-certificates >/dev/null 2>&1
cert-sync --quiet /etc/ssl/certs/ca-certificates.crt
grep -q ' files.example$' /etc/hosts || echo '127.0.0.1 files.example' >> /etc/hosts
cat > "$run/nginx.conf" <<CONF
user root;
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
  access_log off;
  server {
    listen 127.0.0.1:443 ssl;
    server_name files.example;
    ssl_certificate $run/cert.pem;
    ssl_certificate_key $run/key.pem;
    root $root;
  }
}
CONF
nginx -c "$run/nginx.conf"
echo "files.example serves $root on 127.0.0.1:443"
