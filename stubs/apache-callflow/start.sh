#!/bin/sh
# Starts the apache2 stand-in of the call-flow web server (callflow.conf) on 127.0.0.1:<port>,
# serving <folder>/www with the call-flow web folder www/callflow/ and its DATA/ inside.
#   sh stubs/apache-callflow/start.sh /tmp/cfweb 18410        # start (apache2 runs on)
#   sh stubs/apache-callflow/start.sh /tmp/cfweb 18410 stop   # stop it again
set -e
CF_ROOT=$1
CF_PORT=$2
CF_CONF=$(cd "$(dirname "$0")" && pwd)
export CF_ROOT CF_PORT CF_CONF
mkdir -p "$CF_ROOT/www/callflow/DATA" "$CF_ROOT/lock"
# Started as root, apache2 serves as www-data, which must be able to delete the files.
chmod -R a+rwX "$CF_ROOT/www" "$CF_ROOT/lock"
# www-data reads the password file at each request, so it gets a copy there too (the clone may be
# in a folder it can't enter).
cp "$CF_CONF/callflow.htdigest" "$CF_ROOT/callflow.htdigest"
chmod a+r "$CF_ROOT/callflow.htdigest"
exec apache2 -f "$CF_CONF/callflow.conf" -k "${3:-start}"
