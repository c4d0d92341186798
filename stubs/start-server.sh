#!/bin/bash
# Starts the stand-in for the maker's server: HTTP :80, FTP :21, SMTP :26 on
# 127.0.0.1, with every host name the code names pointed at 127.0.0.1 in /etc/hosts.
# Run as root. Needs Debian's python3-pyftpdlib, python3-aiosmtpd, openssl, ca-certificates-mono.
#
#   TA_SERVER_DIR  state folder (default /tmp/techassist-server):
#                    files/  the server's file tree (ftp://HOST/X = http://HOST/TechAssist/X)
#                    mail/   recorded mail: NNN.eml (as received), NNN.txt (readable), mail.log
#                    tls/    certificate of the SMTP server and the CA that signs it
#                    run/    server.pid, server.log
#   TA_APP_DIR     program folder whose System/ gives the starting content
#                  (default: 002_TechAssist/src of this repository)
#   TA_SERVER_KEEP=1  keep files/ and mail/ from the last run instead of starting afresh
set -euo pipefail

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
DIR="${TA_SERVER_DIR:-/tmp/techassist-server}"
APP="${TA_APP_DIR:-$HERE/../002_TechAssist/src}"
FILES="$DIR/files" MAIL="$DIR/mail" TLS="$DIR/tls" RUN="$DIR/run"

HTTP_HOSTS="updates.example serveur.example server.example editeur.example www.editeur.example
 fenlarel.example teteproductions.example media.example fenlarel.ca www.fenlarel.ca teteproductions.ca"
SMTP_HOSTS="mail.helpdesk.example mail.contact.example smtp.tools.example mail.sample-studio.example
 mail.teteproductions.ca mail.fenlarel.ca"

"$HERE/stop-server.sh" >/dev/null

# Host names -> 127.0.0.1, in one marked block (rewritten in place: /etc/hosts may be a mount).
BEGIN="# techassist-stub begin" END="# techassist-stub end"
hosts="$(sed "/^$BEGIN\$/,/^$END\$/d" /etc/hosts)"
printf '%s\n%s\n%s\n%s\n' "$hosts" "$BEGIN" "127.0.0.1 $(echo $HTTP_HOSTS $SMTP_HOSTS)" "$END" >/etc/hosts

# File tree and mail folder, fresh unless TA_SERVER_KEEP=1.
if [ "${TA_SERVER_KEEP:-0}" != 1 ] || [ ! -d "$FILES" ]; then
    rm -rf "$FILES" "$MAIL"
    mkdir -p "$FILES"
    /usr/bin/python3 "$HERE/server.py" seed "$APP" "$FILES"
fi
mkdir -p "$MAIL" "$TLS" "$RUN"

# Certificate for SMTP, signed by a local CA that the system and Mono trust (made once).
if [ ! -s "$TLS/server.crt" ] || [ ! -s "$TLS/ca.crt" ]; then
    san="$(for h in $SMTP_HOSTS localhost; do printf 'DNS:%s,' "$h"; done)IP:127.0.0.1"
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=TechAssist stub CA" \
        -keyout "$TLS/ca.key" -out "$TLS/ca.crt" 2>/dev/null
    openssl req -newkey rsa:2048 -nodes -subj "/CN=mail.fenlarel.ca" \
        -keyout "$TLS/server.key" -out "$TLS/server.csr" 2>/dev/null
    printf 'subjectAltName=%s\nbasicConstraints=CA:FALSE\nkeyUsage=digitalSignature,keyEncipherment\nextendedKeyUsage=serverAuth\n' \
        "$san" >"$TLS/ext.cnf"
    openssl x509 -req -in "$TLS/server.csr" -CA "$TLS/ca.crt" -CAkey "$TLS/ca.key" -CAcreateserial \
        -days 3650 -sha256 -extfile "$TLS/ext.cnf" -out "$TLS/server.crt" 2>/dev/null
fi
CA_INSTALLED=/usr/local/share/ca-certificates/techassist-stub.crt
if ! cmp -s "$TLS/ca.crt" "$CA_INSTALLED"; then
    cp "$TLS/ca.crt" "$CA_INSTALLED"
    update-ca-certificates >/dev/null 2>&1          # its mono-keystore hook runs cert-sync
    if [ ! -x /etc/ca-certificates/update.d/mono-keystore ]; then
        cert-sync /etc/ssl/certs/ca-certificates.crt >/dev/null
    fi
fi

TA_FILES_DIR="$FILES" TA_MAIL_DIR="$MAIL" TA_CERT="$TLS/server.crt" TA_KEY="$TLS/server.key" \
    setsid /usr/bin/python3 "$HERE/server.py" serve >"$RUN/server.log" 2>&1 </dev/null &
echo $! >"$RUN/server.pid"

for _ in $(seq 100); do
    if (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null \
        && (exec 3<>/dev/tcp/127.0.0.1/26) 2>/dev/null; then
        echo "TechAssist server stand-in running (pid $(cat "$RUN/server.pid")), tree $FILES, mail $MAIL"
        exit 0
    fi
    kill -0 "$(cat "$RUN/server.pid")" 2>/dev/null || break
    sleep 0.1
done
echo "TechAssist server stand-in failed to start; see $RUN/server.log:" >&2
tail -20 "$RUN/server.log" >&2
"$HERE/stop-server.sh" >/dev/null
exit 1
