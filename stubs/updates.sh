#!/bin/bash
# Stand-in for the vendor's update server, the host of the program's update URLs: serves the
# folder stubs/updates (LabImporterPro/Program.version) over HTTPS on port 443 of this machine with
# python3's http.server, points the update host name at this machine with an /etc/hosts entry, and
# makes a certificate for that name at each start, which Mono's TLS is made to trust (as cert-sync
# does: a PEM file named by its subject hash in /usr/share/.mono/new-certs/Trust).
# Needs root. "updates.sh stop" stops the server and removes the entry and the certificate.
here=$(cd "$(dirname "$0")" && pwd)
host=www.updates.example
pidfile=/tmp/labimporter-updates.pid
trust=/usr/share/.mono/new-certs/Trust
if [ "$1" = stop ]; then
    [ -f $pidfile ] && kill "$(cat $pidfile)" && rm -f $pidfile
    [ -f $pidfile.crt ] && rm -f $trust/"$(openssl x509 -noout -subject_hash -in $pidfile.crt)".0 $pidfile.crt $pidfile.key
    grep -v " $host\$" /etc/hosts > $pidfile.hosts
    cat $pidfile.hosts > /etc/hosts && rm -f $pidfile.hosts
    exit
fi
grep -q " $host\$" /etc/hosts || echo "127.0.0.1 $host" >> /etc/hosts
openssl req -x509 -newkey rsa:2048 -nodes -days 1 -subj "/CN=$host" -addext "subjectAltName=DNS:$host" \
    -keyout $pidfile.key -out $pidfile.crt 2>/dev/null
mkdir -p $trust && cp $pidfile.crt $trust/"$(openssl x509 -noout -subject_hash -in $pidfile.crt)".0
python3 - "$here/updates" $pidfile.crt $pidfile.key >/dev/null 2>&1 <<'EOF' &
import functools, http.server, ssl, sys
server = http.server.HTTPServer(("127.0.0.1", 443), functools.partial(http.server.SimpleHTTPRequestHandler, directory=sys.argv[1]))
tls = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
tls.load_cert_chain(sys.argv[2], sys.argv[3])
server.socket = tls.wrap_socket(server.socket, server_side=True)
server.serve_forever()
EOF
echo $! > $pidfile
# wait until the server takes connections
for i in $(seq 50); do
    (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null && break
    sleep 0.1
done
