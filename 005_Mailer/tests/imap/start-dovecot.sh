#!/usr/bin/env bash
# Starts Debian's dovecot as a private IMAP server on 127.0.0.1:PORT, with its files in DIR and one
# user "bounces" (password "secret") whose INBOX holds the messages in mail/*.eml beside this script.
# Usage: start-dovecot.sh DIR PORT    Stop: kill "$(cat DIR/run/master.pid)"
set -euo pipefail
dir=$(realpath -m "$1"); port=$2
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$dir/run" "$dir/state" "$dir/mail/bounces/"{cur,new,tmp}
if [ "$(id -u)" = 0 ]; then user=dovecot; login=dovenull; else user=$(id -un); login=$user; fi
i=0
for f in "$here"/mail/*.eml; do
  i=$((i+1)); cp "$f" "$dir/mail/bounces/new/$(date +%s).$i.$(basename "$f" .eml)"
done
echo "bounces:{PLAIN}secret" > "$dir/users"
cat > "$dir/dovecot.conf" <<CONF
base_dir = $dir/run
state_dir = $dir/state
log_path = $dir/dovecot.log
protocols = imap
listen = 127.0.0.1
ssl = no
disable_plaintext_auth = no
auth_mechanisms = plain
auth_failure_delay = 0
first_valid_uid = 1
login_trusted_networks = 127.0.0.0/8
default_internal_user = $user
default_login_user = $login
mail_location = maildir:$dir/mail/%u
passdb {
  driver = passwd-file
  args = $dir/users
}
userdb {
  driver = static
  args = uid=$user gid=$(id -gn "$user") home=$dir/mail/%u
}
service imap-login {
  inet_listener imap {
    port = $port
  }
  inet_listener imaps {
    port = 0
  }
}
service anvil {
  chroot =
}
service imap-login {
  chroot =
}
CONF
[ "$(id -u)" = 0 ] && chown -R "$user" "$dir/mail" "$dir/state"
dovecot -c "$dir/dovecot.conf" </dev/null >/dev/null 2>>"$dir/dovecot.log"
for _ in $(seq 50); do
  (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && exit 0
  sleep 0.1
done
echo "dovecot did not start on port $port" >&2; cat "$dir/dovecot.log" >&2; exit 1
