#!/usr/bin/env bash
# Stand-in for Windows sign-in (Kerberos) to the SQL Server stand-in: a throw-away realm on
# loopback, made with Debian's krb5-kdc and krb5-user in a folder of its own (changes nothing
# outside it). It creates the user principal and the MSSQLSvc principals that Mono's SqlClient
# asks for, starts the KDC on 127.0.0.1, runs kinit and prints the environment to export:
#   eval "$(bash stubs/kerberos/royaume.sh [dossier du royaume] [dossier de données SQL]...)"
# A data folder of the SQL Server stand-in gives the principal of its user-instance socket.
set -euo pipefail
ICI="$(cd "$(dirname "$0")" && pwd)"
DOSSIER="$(mkdir -p "${1:-$ICI/royaume}" && cd "${1:-$ICI/royaume}" && pwd)"
shift || true
PORT="${KDC_PORT:-8888}"
ROYAUME=GESTION.LOCAL
UTILISATEUR="${USER:-$(id -un)}"
MOT_DE_PASSE=motdepasse

cat > "$DOSSIER/krb5.conf" <<FIN
[libdefaults]
    default_realm = $ROYAUME
    dns_lookup_kdc = false
    dns_lookup_realm = false
    dns_canonicalize_hostname = false
    rdns = false
[realms]
    $ROYAUME = {
        kdc = 127.0.0.1:$PORT
    }
FIN
cat > "$DOSSIER/kdc.conf" <<FIN
[kdcdefaults]
    kdc_ports = $PORT
    kdc_tcp_ports = $PORT
[realms]
    $ROYAUME = {
        database_name = $DOSSIER/principal
        key_stash_file = $DOSSIER/stash
        acl_file = $DOSSIER/kadm5.acl
    }
[logging]
    kdc = FILE:$DOSSIER/kdc.log
FIN
: > "$DOSSIER/kadm5.acl"
export KRB5_CONFIG="$DOSSIER/krb5.conf" KRB5_KDC_PROFILE="$DOSSIER/kdc.conf" KRB5CCNAME="FILE:$DOSSIER/ccache"

if [ -f "$DOSSIER/kdc.pid" ]; then kill "$(cat "$DOSSIER/kdc.pid")" 2> /dev/null || true; fi
if [ ! -f "$DOSSIER/principal" ]; then
    kdb5_util create -s -r "$ROYAUME" -P "$(head -c 24 /dev/urandom | base64)" > /dev/null
    kadmin.local -r "$ROYAUME" -q "addprinc -pw $MOT_DE_PASSE $UTILISATEUR" > /dev/null 2>&1
fi
# Services that the client names with ".\SQLEXPRESS", "localhost" and the user instance, whose
# socket path (/tmp/sqlserveur-<MD5 of the data folder's path>.sock, as the server names it)
# stands after "pipe" with its slashes escaped.
for HOTE in localhost "$(hostname)"; do
    SERVICES=("$HOTE:sqlexpress" "$HOTE:SQLEXPRESS" "$HOTE:1433" "$HOTE")
    for DONNEES in "$@"; do
        SERVICES+=("$HOTE:pipe\\/tmp\\/sqlserveur-$(cd "$DONNEES" && pwd | tr -d '\n' | md5sum | cut -c1-32).sock")
    done
    for SERVICE in "${SERVICES[@]}"; do
        kadmin.local -r "$ROYAUME" -q "addprinc -randkey MSSQLSvc/$SERVICE" > /dev/null 2>&1 || true
    done
done
krb5kdc -r "$ROYAUME" -P "$DOSSIER/kdc.pid"
echo "$MOT_DE_PASSE" | kinit "$UTILISATEUR@$ROYAUME" > /dev/null

echo "export KRB5_CONFIG='$KRB5_CONFIG'"
echo "export KRB5CCNAME='$KRB5CCNAME'"
