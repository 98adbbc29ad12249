#!/usr/bin/env bash
# ./run.sh install | test | start | stop  (see README.md)
set -euo pipefail
cd "$(dirname "$0")"
export DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1 PGOPTIONS='-c client_min_messages=warning'

# Builds the site into $SITE (a folder that Apache's user www-data can read) and starts PostgreSQL with the schema.
build_site() {
    rm -rf "$SITE" && mkdir -p "$SITE/App_Data" "$SITE/logs"
    dotnet build src/App.vbproj -nologo -v q -o "$SITE/bin"
    dotnet build stubs/Stubs.vbproj -nologo -v q -o "$SITE/bin"
    cp src/web.config "$SITE/"
    chown -R www-data:www-data "$SITE/App_Data" "$SITE/logs"
    chmod -R a+rX "$SITE"
    service postgresql start
    runuser -u postgres -- psql -q -v ON_ERROR_STOP=1 <<'SQL'
SELECT 'CREATE ROLE cas LOGIN PASSWORD ''cas''' WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'cas') \gexec
SELECT 'CREATE DATABASE cas OWNER cas' WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = 'cas') \gexec
SQL
    PGPASSWORD=cas psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U cas -d cas -f src/Schema.sql
}

start_apache() {
    cat > "$SITE/logs/apache.conf" <<CONF
ServerName 127.0.0.1
Listen 127.0.0.1:$PORT
PidFile $SITE/logs/apache.pid
ErrorLog $SITE/logs/error.log
DefaultRuntimeDir $SITE/logs
User www-data
Group www-data
LoadModule mpm_prefork_module /usr/lib/apache2/modules/mod_mpm_prefork.so
LoadModule authz_core_module /usr/lib/apache2/modules/mod_authz_core.so
LoadModule mime_module /usr/lib/apache2/modules/mod_mime.so
LoadModule mono_module /usr/lib/apache2/modules/mod_mono.so
TypesConfig /etc/mime.types
DocumentRoot $SITE
MonoUnixSocket default $SITE/logs/mod_mono
MonoServerPath default /usr/bin/mod-mono-server4
MonoApplications default "/:$SITE"
<Location />
    SetHandler mono
</Location>
CONF
    apache2 -f "$SITE/logs/apache.conf" -k start
    # The first request waits for mod-mono-server4 to start.
    curl -s -o /dev/null --retry 30 --retry-delay 2 --retry-all-errors "http://127.0.0.1:$PORT/Login.aspx"
}

stop_apache() {
    [ -f "$SITE/logs/apache.conf" ] && apache2 -f "$SITE/logs/apache.conf" -k stop || true
    pkill -f "mod-mono-server4.*$SITE/logs/mod_mono" || true
}

case "${1:-}" in
install)
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-runtime libmono-system-web4.0-cil \
        libmono-system-web-extensions4.0-cil apache2 libapache2-mod-mono mono-apache-server4 postgresql curl
    ;;
test)
    SITE=/var/tmp/dtnutrition-test PORT=8081
    stop_apache
    build_site
    start_apache
    status=0
    SITE_URL="http://127.0.0.1:$PORT" SITE_DIR="$SITE" dotnet test tests/Tests.vbproj -nologo || status=$?
    stop_apache
    exit $status
    ;;
start)
    SITE=/var/tmp/dtnutrition PORT=8080
    stop_apache
    build_site
    PGPASSWORD=cas psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U cas -d cas -f stubs/SampleData.sql
    start_apache
    echo "In-patient:  http://127.0.0.1:$PORT/Dietary/DTNutritionAssesPaedia.aspx?IpNo=IP1001&pt_no=P1001&DoCode=D001"
    echo "Out-patient: http://127.0.0.1:$PORT/Dietary/DTNutritionAssesPaedia.aspx?VisitNo=V5001&pt_no=P1003&VisitDate=05/12/2026&DoCode=D001"
    echo "Sign in first as user U1: http://127.0.0.1:$PORT/Login.aspx?UserCode=U1&ReturnUrl=/Dietary/DTNutritionAssesPaedia.aspx%3FIpNo%3DIP1001%26pt_no%3DP1001%26DoCode%3DD001"
    echo "Stop with: ./run.sh stop"
    ;;
stop)
    SITE=/var/tmp/dtnutrition
    stop_apache
    ;;
*)
    echo "usage: ./run.sh install|test|start|stop" >&2
    exit 2
    ;;
esac
