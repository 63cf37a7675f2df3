#!/usr/bin/env bash
# Starts MariaDB when it is not answering, then loads the SQL files of db/ (in name order) into
# the named database when that database is missing.
#   db/load.sh [--fresh] [database]     default database: mobileadmin; --fresh drops it first.
# The sample uploads the seed's attachment rows name and the news / services / About Us images its
# rows name (db/files) go to the general parameters' folders.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
fresh=0
if [ "${1:-}" = "--fresh" ]; then fresh=1; shift; fi
db=${1:-mobileadmin}

if ! mysqladmin ping --silent >/dev/null 2>&1; then
  service mariadb start >/dev/null 2>&1 || (mysqld_safe >/dev/null 2>&1 &)
  for _ in $(seq 1 60); do mysqladmin ping --silent >/dev/null 2>&1 && break; sleep 1; done
fi
mysqladmin ping --silent >/dev/null

if [ $fresh = 1 ]; then mysql -e "DROP DATABASE IF EXISTS \`$db\`"; fi
if [ -z "$(mysql -N -e "SHOW DATABASES LIKE '$db'")" ]; then
  mysql -e "CREATE DATABASE \`$db\` CHARACTER SET utf8mb4"
  for f in "$here"/*.sql; do
    [ -e "$f" ] || continue
    mysql --database="$db" --init-command="SET sql_mode='MSSQL'" < "$f" || { echo "db/load.sh: $f failed" >&2; exit 1; }
  done
fi

for kind in uploads:gp_UploadedImagesLocalPath voice:gp_UploadedVoiceNotesLocalPath images:gp_ImagesLocalPath; do
  dir=$(mysql -N --database="$db" -e "SELECT ${kind#*:} FROM swm_GeneralParameters LIMIT 1" | tr '\\' /)
  [ -n "$dir" ] && [ "$dir" != NULL ] || continue
  mkdir -p "$dir" && cp -n "$here/files/${kind%%:*}"/* "$dir"/
done
