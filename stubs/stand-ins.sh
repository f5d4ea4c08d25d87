#!/usr/bin/env bash
# Starts the stand-ins on loopback, in the background: the DNS server (dnsmasq, port 5300, see
# dnsmasq.conf), the mail server (SmtpStub, port 25, mailboxes.txt) and the program's web service
# (python3 -m http.server, port 8765, folder web). `stand-ins.sh stop` ends them.
here=$(cd "$(dirname "$0")" && pwd)
pids=/tmp/dr-stand-ins.pids
if [ -f $pids ]; then kill $(cat $pids) 2>/dev/null; rm -f $pids; sleep 1; fi
[ "${1:-}" = stop ] && exit 0
dotnet build "$here/SmtpStub/SmtpStub.vbproj" -nologo -v q -o "$here/SmtpStub/bin/out" >/dev/null || exit 1
dnsmasq --conf-file="$here/dnsmasq.conf" --keep-in-foreground --pid-file= --user=root & echo $! >> $pids
mono "$here/SmtpStub/bin/out/SmtpStub.exe" "$here/mailboxes.txt" >/dev/null & echo $! >> $pids
python3 -m http.server 8765 --bind 127.0.0.1 --directory "$here/web" >/dev/null 2>&1 & echo $! >> $pids
for port in 25 8765; do
  for i in $(seq 50); do (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
done
