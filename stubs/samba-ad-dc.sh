#!/usr/bin/env bash
# Stand-in for Active Directory, which this machine lacks: Samba's AD DC from Debian, for the domain
# CORPDOMAIN (corpdomain.example) with the domain controller dc1, serving only LDAP on 127.0.0.1,
# ports 389 and 636. It holds the two accounts that the setup wizard's form asks for. Its
# certificate names dc1.corpdomain.example and corpdomain.example, as an Active Directory domain
# controller's does, and its CA is made trusted by this machine and by Mono. Both names resolve to
# this machine, as on a machine joined to the domain.
#
#   stubs/samba-ad-dc.sh start DIR   provisions a new domain into DIR and starts it
#   stubs/samba-ad-dc.sh stop DIR    stops it
set -euo pipefail

dir=$(realpath -m "$2")
conf=$dir/etc/smb.conf

if [[ $1 == stop ]]; then
    if [[ -f $dir/samba.pid ]]; then
        pid=$(cat "$dir/samba.pid")
        kill "$pid" 2> /dev/null || true
        while kill -0 "$pid" 2> /dev/null; do sleep 0.2; done
    fi
    exit 0
fi

rm -rf "$dir"
mkdir -p "$dir/tls"
samba-tool domain provision --realm=CORPDOMAIN.EXAMPLE --domain=CORPDOMAIN --server-role=dc \
    --dns-backend=NONE --host-name=dc1 --targetdir="$dir" --adminpass='Admin-Pass-2026!' \
    --option="interfaces = lo" --option="bind interfaces only = yes" \
    --option="server services = ldap" --option="pid directory = $dir" \
    --option="log file = $dir/samba.log" > "$dir/provision.log" 2>&1

# The privileged account and the event log account.
samba-tool user create svc-pwreset 'Reset-Portal-2026!' -s "$conf" > /dev/null
samba-tool user create svc-eventlog 'Event-Log-2026!' -s "$conf" > /dev/null

# The domain's CA is made once for this machine and trusted by it and by Mono (update-ca-certificates
# hands it on to Mono's store). Each new domain controller gets its certificate from it.
ca_cert=/usr/local/share/ca-certificates/corpdomain-example-ca.crt
ca_key=/etc/ssl/private/corpdomain-example-ca.key
if [[ ! -f $ca_cert || ! -f $ca_key ]]; then
    openssl req -x509 -newkey rsa:2048 -nodes -keyout "$ca_key" -out "$ca_cert" -days 3650 \
        -subj "/CN=CORPDOMAIN Certificate Authority" 2> /dev/null
    update-ca-certificates > /dev/null 2>&1
fi
cd "$dir/tls"
openssl req -newkey rsa:2048 -nodes -keyout dc1.key -out dc1.csr -subj "/CN=dc1.corpdomain.example" 2> /dev/null
printf 'subjectAltName=DNS:dc1.corpdomain.example,DNS:corpdomain.example\nextendedKeyUsage=serverAuth\n' > ext.cnf
openssl x509 -req -in dc1.csr -CA "$ca_cert" -CAkey "$ca_key" -CAcreateserial -CAserial ca.srl \
    -out dc1.pem -days 3650 -extfile ext.cnf 2> /dev/null
chmod 600 dc1.key
sed -i "/^\[global\]/a\\
\ttls enabled = yes\n\ttls keyfile = $dir/tls/dc1.key\n\ttls certfile = $dir/tls/dc1.pem\n\ttls cafile = $ca_cert" "$conf"

grep -q dc1.corpdomain.example /etc/hosts ||
    echo '127.0.0.1 dc1.corpdomain.example corpdomain.example' >> /etc/hosts

samba -s "$conf" -D
for _ in $(seq 60); do
    (exec 3<> /dev/tcp/127.0.0.1/636) 2> /dev/null && exit 0
    sleep 0.5
done
echo "samba did not start: see $dir/samba.log" >&2
exit 1
