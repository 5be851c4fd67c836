#!/usr/bin/env bash
# Stand-in for Active Directory, which this machine lacks: Debian's OpenLDAP server (slapd) with
# ad.schema, slapd.conf and sample.ldif beside this script, on ldap://localhost:389/, where Mono's
# System.DirectoryServices looks for a DirectoryEntry with no path. Port 389 needs root.
# "directory.sh start" builds a fresh database, lastLogonTimestamp computed from now, and starts it;
# "directory.sh stop" ends it.
set -euo pipefail
cd "$(dirname "$0")"
dir=/tmp/brivaro-directory
if [ -f $dir/slapd.pid ]; then
  # slapd removes its pid file once it has shut down; a file that names no slapd is stale.
  pkill -F $dir/slapd.pid -x slapd || rm -f $dir/slapd.pid
  while [ -f $dir/slapd.pid ]; do sleep 0.1; done
fi
[ "${1:-start}" = stop ] && exit 0
rm -rf $dir && mkdir -p $dir
awk -v now="$(date +%s)" '$2 == "DAYS_AGO" { $0 = sprintf("%s %.0f", $1, (now - $3 * 86400 + 11644473600) * 10000000) } 1' sample.ldif \
  | slapadd -q -f slapd.conf
slapd -f slapd.conf -h ldap://localhost:389/
for _ in $(seq 50); do
  ldapsearch -x -H ldap://localhost:389/ -s base -b "" >/dev/null 2>&1 && exit 0
  sleep 0.1
done
echo "slapd did not answer on ldap://localhost:389/" >&2
exit 1
