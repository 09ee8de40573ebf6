#!/bin/bash
# Stand-in for the site, the mail server and the installed game (see README).
# Points the three host names the program reads and writes at this machine, copies the seed
# in stubs/site into run/site and serves it over HTTP (80) and FTP (21, the login Upload.vb uses),
# keeps mail sent to port 25 in the Maildir run/mail, and records stubs/game.exe as the game's
# InstallPath in Mono's registry. Running it again while the servers run is harmless.
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
run=$(dirname "$stubs")/run
mkdir -p "$run/site"
cp -r "$stubs/site/." "$run/site/"

hosts="127.0.0.1 cytafen.priretrolasley.example lists.serverhost.example serverhost.example"
grep -qxF "$hosts" /etc/hosts || echo "$hosts" >> /etc/hosts

key=/etc/mono/registry/LocalMachine/software/westwood/renegade
mkdir -p "$key"
printf '<values>\n<value name="InstallPath"\ntype="string">%s</value>\n</values>\n' "$stubs/game.exe" > "$key/values.xml"

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
start() { # port, command...
    local port=$1; shift
    listening "$port" && return
    nohup "$@" >>"$run/servers.log" 2>&1 &
    for _ in $(seq 50); do listening "$port" && return; sleep 0.1; done
    echo "site.sh: nothing listens on port $port, see $run/servers.log" >&2; exit 1
}
start 80 /usr/bin/python3 -m http.server 80 --bind 127.0.0.1 --directory "$run/site"
start 21 /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -w -d "$run/site" -u uploader@serverhost.example -P '<FTP_PASSWORD>'
listening 25 || rm -rf "$run/mail"
start 25 /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$run/mail"
