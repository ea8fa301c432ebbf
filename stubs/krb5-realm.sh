#!/usr/bin/env bash
# Stand-in for the Windows domain login: a Kerberos realm on loopback (Debian's krb5-kdc, krb5-admin-server,
# krb5-user) with a principal for the current user and the SQL Express service principal
# MSSQLSvc/localhost:sqlexpress, so that "Integrated Security=True" connections log in with a ticket.
# Usage: stubs/krb5-realm.sh KEYTAB   (writes the service key there for the SQL Express stand-in; idempotent)
set -euo pipefail
keytab=${1:?keytab path}
realm=LOCAL.TEST
user=$(id -un)
pass=local-user-pass
if ! grep -q "$realm" /etc/krb5.conf 2>/dev/null; then
  cat > /etc/krb5.conf <<CONF
[libdefaults]
  default_realm = $realm
  dns_lookup_kdc = false
  dns_lookup_realm = false
  rdns = false
  dns_canonicalize_hostname = false
[realms]
  $realm = {
    kdc = localhost
    admin_server = localhost
  }
[domain_realm]
  localhost = $realm
CONF
fi
if [ ! -e /var/lib/krb5kdc/principal ]; then
  kdb5_util create -s -r "$realm" -P "kdc-master-pass" >/dev/null
fi
kadmin.local -q "getprinc $user" 2>/dev/null | grep -q "Principal: $user@" || kadmin.local -q "addprinc -pw $pass $user" >/dev/null
kadmin.local -q "getprinc MSSQLSvc/localhost:sqlexpress" 2>/dev/null | grep -q "Principal: MSSQLSvc" || kadmin.local -q "addprinc -randkey MSSQLSvc/localhost:sqlexpress" >/dev/null
mkdir -p "$(dirname "$keytab")"
if ! klist -k "$keytab" 2>/dev/null | grep -q MSSQLSvc; then
  kadmin.local -q "ktadd -k $keytab MSSQLSvc/localhost:sqlexpress" >/dev/null
fi
pgrep -x krb5kdc >/dev/null || krb5kdc
echo "$pass" | kinit "$user" >/dev/null
klist | head -3
