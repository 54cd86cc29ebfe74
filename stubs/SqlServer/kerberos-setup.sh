#!/bin/sh
# Stand-in for the Windows domain sign-in that SQL Server's integrated security (SSPI) uses:
# a Kerberos realm on this machine (Debian's MIT krb5), a KDC listening on 127.0.0.1 only,
# a principal for the current user with a ticket in the default cache (kinit), and the
# service principals MSSQLSvc/<host>:<port> that SqlClient asks a ticket for.
# Usage (as root): sh kerberos-setup.sh [port ...]   (default 1433). Safe to run again.
set -e
REALM=CK.LOCAL
PORTS=${*:-1433}
ME=$(id -un)
KT=/etc/krb5kdc/ck-users.keytab
command -v krb5kdc >/dev/null && command -v kinit >/dev/null && command -v kadmin.local >/dev/null ||
  { apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -q krb5-kdc krb5-admin-server krb5-user >/dev/null; }
cat > /etc/krb5.conf <<END
[libdefaults]
  default_realm = $REALM
  dns_lookup_kdc = false
  dns_lookup_realm = false
  dns_canonicalize_hostname = false
  rdns = false
[realms]
  $REALM = {
    kdc = 127.0.0.1
  }
END
cat > /etc/krb5kdc/kdc.conf <<END
[kdcdefaults]
  kdc_listen = 127.0.0.1:88
  kdc_tcp_listen = 127.0.0.1:88
[realms]
  $REALM = {
    database_name = /var/lib/krb5kdc/principal
    key_stash_file = /etc/krb5kdc/stash
  }
END
[ -f /etc/krb5kdc/stash ] && [ -f /var/lib/krb5kdc/principal ] ||
  kdb5_util create -s -r $REALM -P "$(head -c 24 /dev/urandom | base64)" >/dev/null
princ() { kadmin.local -q "getprinc $1" 2>/dev/null | grep -q "^Principal:" || kadmin.local -q "addprinc -randkey $1" >/dev/null 2>&1; }
princ "$ME"
for host in localhost 127.0.0.1 $(hostname); do
  for port in $PORTS; do princ "MSSQLSvc/$host:$port"; done
done
rm -f $KT
kadmin.local -q "ktadd -norandkey -k $KT $ME" >/dev/null
pgrep -x krb5kdc >/dev/null || krb5kdc
kinit -k -t $KT "$ME"
klist | head -3
