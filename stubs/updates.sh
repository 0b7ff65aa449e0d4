#!/bin/bash
# Stand-in for the vendor's update server, the host of the program's update URLs: serves the
# folder stubs/updates (LabImporterPro/Program.version) over HTTP on port 80 of this machine with
# python3's http.server, and points the update host name at this machine with an /etc/hosts entry.
# Needs root. "updates.sh stop" stops the server and removes the entry.
here=$(cd "$(dirname "$0")" && pwd)
host=www.updates.example
pidfile=/tmp/labimporter-updates.pid
if [ "$1" = stop ]; then
    [ -f $pidfile ] && kill "$(cat $pidfile)" && rm -f $pidfile
    grep -v " $host\$" /etc/hosts > $pidfile.hosts
    cat $pidfile.hosts > /etc/hosts && rm -f $pidfile.hosts
    exit
fi
grep -q " $host\$" /etc/hosts || echo "127.0.0.1 $host" >> /etc/hosts
python3 -m http.server 80 --bind 127.0.0.1 --directory "$here/updates" >/dev/null 2>&1 &
echo $! > $pidfile
# wait until the server takes connections
for i in $(seq 50); do
    (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null && break
    sleep 0.1
done
