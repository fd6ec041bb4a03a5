# Shared by start.sh and test.sh: installs what the site needs, builds it, and starts and stops the
# web host (nginx in front of Mono's FastCGI server) and the Active Directory stand-in.
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
run=$root/.run
site_url=http://127.0.0.1:8080
site_page=$site_url/admin/passwordresetportal/setupwizard.aspx
sign_in='corpdomain\jsmith:Summer-2026!'

install_packages() {
    local packages=(mono-devel mono-fastcgi-server4 libmono-ldap4.0-cil libmono-sqlite4.0-cil
        ca-certificates-mono nginx samba samba-ad-dc samba-ad-provision openssl curl)
    local missing=()
    for package in "${packages[@]}"; do
        dpkg-query -W -f='${Status}' "$package" 2> /dev/null | grep -q 'install ok installed' ||
            missing+=("$package")
    done
    if ((${#missing[@]})); then
        apt-get update
        DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends "${missing[@]}"
    fi
}

build_site() {
    dotnet build "$root/src/App.vbproj" -nologo -v quiet
}

start_site() {
    stop_site
    mkdir -p "$run"
    bash "$root/stubs/samba-ad-dc.sh" start "$run/samba"

    fastcgi-mono-server4 /applications=/:"$root/src" /socket=unix:"$run/mono.sock" \
        > "$run/mono.log" 2>&1 &
    echo $! > "$run/mono.pid"

    cat > "$run/nginx.conf" <<CONF
user $(id -un);
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $run/nginx-body;
    fastcgi_temp_path $run/nginx-fastcgi;
    server {
        listen 127.0.0.1:8080;
        root $root/src;
        # Stands in for IIS's Windows sign-in: the account signed in reaches the page as LOGON_USER.
        auth_basic "CORPDOMAIN";
        auth_basic_user_file $root/stubs/htpasswd;
        # As under IIS, the site's build output and data are never served.
        location ~* ^/(bin|obj|App_Data)/ { return 404; }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param LOGON_USER \$remote_user;
            fastcgi_pass unix:$run/mono.sock;
        }
    }
}
CONF
    nginx -c "$run/nginx.conf" -e "$run/nginx-error.log"

    # The first request compiles the site, so the page may take a while to answer.
    for _ in $(seq 120); do
        [[ $(curl -s -o /dev/null -w '%{http_code}' -u "$sign_in" "$site_page") == 200 ]] && return 0
        sleep 1
    done
    echo "the page did not answer: see $run/mono.log and $run/nginx-error.log" >&2
    return 1
}

stop_site() {
    local pid_file
    for pid_file in "$run/nginx.pid" "$run/mono.pid"; do
        if [[ -f $pid_file ]]; then kill "$(cat "$pid_file")" 2> /dev/null || true; fi
    done
    bash "$root/stubs/samba-ad-dc.sh" stop "$run/samba"
    rm -f "$run/nginx.pid" "$run/mono.pid" "$run/mono.sock"
}
