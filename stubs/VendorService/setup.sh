#!/usr/bin/env bash
# Points the vendor's hosts, ping.sunet.se and the stand-in's VPN servers at this machine (as root):
# a local certificate authority trusted by the system and Mono, a server certificate for every
# host, and one /etc/hosts line per host.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
dir=/etc/obnovik-standin
hosts="api.vpnservice.example api.service.example api.vpnclient.example mirror.vpnclient.example
 api.vendor.example crash.example www.vendor.example ping.sunet.se
 $(grep -v '^#' "$here/data/servers.txt" | cut -d'|' -f2 | sort -u)"
for h in $hosts; do
  grep -qE "^127\.0\.0\.1[[:space:]]+$h\$" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts
done
if [ ! -f $dir/server.pfx ]; then
  mkdir -p $dir && cd $dir
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=ObnoVik stand-in CA" -keyout ca.key -out ca.crt 2>/dev/null
  san=$(for h in $hosts; do printf 'DNS:%s,' "$h"; done)
  openssl req -newkey rsa:2048 -nodes -subj "/CN=api.vpnservice.example" -keyout server.key -out server.csr 2>/dev/null
  printf 'subjectAltName=%s\nextendedKeyUsage=serverAuth\n' "${san%,}" > server.ext
  openssl x509 -req -in server.csr -CA ca.crt -CAkey ca.key -CAcreateserial -days 3650 -extfile server.ext -out server.crt 2>/dev/null
  openssl pkcs12 -export -in server.crt -inkey server.key -passout pass:obnovik \
    -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -out server.pfx
  cp ca.crt /usr/local/share/ca-certificates/obnovik-standin-ca.crt
  update-ca-certificates >/dev/null 2>&1
fi
