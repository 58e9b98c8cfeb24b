# Starts and stops what the site needs on this machine, each on 127.0.0.1 with its state under .run/:
# MariaDB with the schema loaded, a Samba domain controller standing in for Active Directory,
# mono-fastcgi-server4 running the site and nginx in front of it. Sourced by start.sh and test.sh.

ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/.run"
WEB_PORT="${WEB_PORT:-8080}"
FASTCGI_PORT="${FASTCGI_PORT:-9000}"
SITE_URL="http://127.0.0.1:$WEB_PORT"
# The password of the directory user corp\jsmith (UPN jsmith@localhost:3268), the same as the seeded
# account's in schema.sql.
AD_USER_PASSWORD='Winter-2026!x'

wait_for() {  # wait_for DESCRIPTION SECONDS COMMAND...
    local what="$1" seconds="$2"; shift 2
    for _ in $(seq "$seconds"); do "$@" > /dev/null 2>&1 && return 0; sleep 1; done
    echo "$what did not start; see $RUN" >&2; return 1
}

start_database() {
    rm -rf "$RUN/db" && mkdir -p "$RUN/db"
    mariadb-install-db --user=root --datadir="$RUN/db/data" --auth-root-authentication-method=socket > "$RUN/db/install.log" 2>&1
    mariadbd --no-defaults --user=root --datadir="$RUN/db/data" --socket="$RUN/db/mysqld.sock" --pid-file="$RUN/db/mysqld.pid" \
        --port=3306 --bind-address=127.0.0.1 --log-error="$RUN/db/error.log" > /dev/null 2>&1 &
    wait_for MariaDB 60 mariadb -S "$RUN/db/mysqld.sock" -e "SELECT 1"
    mariadb -S "$RUN/db/mysqld.sock" < "$ROOT/src/App_Data/schema.sql"
}

# mariadb_query SQL: runs SQL on the site's database as root.
mariadb_query() {
    mariadb -S "$RUN/db/mysqld.sock" -N privaccounts -e "$1"
}

start_directory() {
    local dir="$RUN/ad"
    rm -rf "$dir" && mkdir -p "$dir"
    : > "$dir/smb.conf"
    samba-tool domain provision -s "$dir/smb.conf" --targetdir="$dir" --realm=CORP.EXAMPLE.COM --domain=CORP \
        --server-role=dc --dns-backend=NONE --host-name=dc1 --host-ip=127.0.0.1 --adminpass='Admin-Pass-2026!' \
        --option="interfaces=lo" --option="bind interfaces only=yes" > "$dir/provision.log" 2>&1
    local conf="$dir/etc/smb.conf"
    sed -i "/server services =/d; /^\[global\]/a\\
\tserver services = ldap, cldap, kdc\\
\tldap server require strong auth = no\\
\tpid directory = $dir\\
\tncalrpc dir = $dir/ncalrpc\\
\twinbindd socket directory = $dir/winbindd\\
\tntp signd socket directory = $dir/ntp_signd\\
\tlog file = $dir/samba.log" "$conf"
    samba-tool user create jsmith "$AD_USER_PASSWORD" -s "$conf" > /dev/null
    # Its UPN takes the suffix that the CORP domain row names as FQDN, so that the user@domain form of
    # the check reaches this server. Only "user edit" accepts that suffix; its editor is this script.
    printf '#!/bin/sh\nsed -i "s/^userPrincipalName: .*/userPrincipalName: jsmith@localhost:3268/" "$1"\n' > "$dir/upn-editor"
    chmod +x "$dir/upn-editor"
    samba-tool user edit jsmith -s "$conf" --editor="$dir/upn-editor" > /dev/null
    samba -i -M single -s "$conf" > "$dir/samba.out" 2>&1 &
    echo $! > "$dir/samba.pid"
    wait_for Samba 30 bash -c "exec 3<>/dev/tcp/127.0.0.1/3268"
}

start_web() {
    mkdir -p "$RUN/nginx" "$RUN/mono"
    MONO_SHARED_DIR="$RUN/mono" fastcgi-mono-server4 /applications=/:"$ROOT/src/" /socket=tcp:127.0.0.1:"$FASTCGI_PORT" \
        > "$RUN/mono/fastcgi.log" 2>&1 &
    echo $! > "$RUN/mono/fastcgi.pid"
    cat > "$RUN/nginx/nginx.conf" <<CONF
pid $RUN/nginx/nginx.pid;
error_log $RUN/nginx/error.log;
events {}
http {
    access_log $RUN/nginx/access.log;
    client_body_temp_path $RUN/nginx/body;
    fastcgi_temp_path $RUN/nginx/fastcgi;
    proxy_temp_path $RUN/nginx/proxy;
    uwsgi_temp_path $RUN/nginx/uwsgi;
    scgi_temp_path $RUN/nginx/scgi;
    server {
        listen 127.0.0.1:$WEB_PORT;
        root $ROOT/src;
        location / {
            fastcgi_pass 127.0.0.1:$FASTCGI_PORT;
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
        }
    }
}
CONF
    nginx -c "$RUN/nginx/nginx.conf" -p "$RUN/nginx"
    wait_for "The site" 120 curl -sf "$SITE_URL/admin/privilegedaccounts/default.aspx"
}

start_all() {
    start_database && start_directory && start_web
}

stop_all() {
    # Each server is stopped even when another has already exited, then waited for until it has let
    # go of its port and folder, so that a new start can follow at once.
    local file pid pids=""
    for file in "$RUN/nginx/nginx.pid" "$RUN/mono/fastcgi.pid" "$RUN/ad/samba.pid" "$RUN/db/mysqld.pid"; do
        [ -f "$file" ] && pid="$(cat "$file")" && kill -TERM "$pid" 2> /dev/null && pids="$pids $pid"
    done
    for pid in $pids; do
        for _ in $(seq 300); do kill -0 "$pid" 2> /dev/null || break; sleep 0.2; done
    done
    rm -f "$RUN"/*/*.pid
    return 0
}
