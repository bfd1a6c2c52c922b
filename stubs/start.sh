#!/usr/bin/env bash
# Starts the stand-ins for the servers SendingMails needs and can't have here:
# - MariaDB on 127.0.0.1:13306 stands in for SQL Server: database sendingmails, loaded once with
#   src/Schema.sql and stubs/getdate.sql;
# - aiosmtpd on 127.0.0.1:2525 stands in for the mail server and keeps every mail in the Maildir
#   $SENDINGMAILS_RUN/maildir.
# Their files live in $SENDINGMAILS_RUN (default /tmp/sendingmails). Run again, it starts only what is down.
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
run=${SENDINGMAILS_RUN:-/tmp/sendingmails}
mkdir -p "$run"
sql() { mariadb -S "$run/mysql.sock" -uroot "$@"; }
if ! sql -e 'select 1' >/dev/null 2>&1; then
  fresh=
  if [ ! -d "$run/db" ]; then
    mariadb-install-db --user=root --datadir="$run/db" --lower-case-table-names=1 >"$run/db.log" 2>&1
    fresh=1
  fi
  setsid mariadbd --user=root --datadir="$run/db" --socket="$run/mysql.sock" --pid-file="$run/db.pid" \
    --bind-address=127.0.0.1 --port=13306 --lower-case-table-names=1 >>"$run/db.log" 2>&1 < /dev/null &
  for i in $(seq 60); do sql -e 'select 1' >/dev/null 2>&1 && break; sleep 1; done
  if [ -n "$fresh" ]; then
    sql -e "CREATE DATABASE sendingmails; CREATE USER sendingmails@localhost IDENTIFIED BY 'sendingmails';
            GRANT ALL ON sendingmails.* TO sendingmails@localhost;"
    cat "$top/src/Schema.sql" "$top/stubs/getdate.sql" | sql sendingmails
  fi
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  setsid /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$run/maildir" \
    >"$run/smtp.log" 2>&1 < /dev/null &
  for i in $(seq 30); do (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null && break; sleep 1; done
fi
