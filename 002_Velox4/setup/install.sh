#!/bin/bash
# Lays out the install folder the programs expect (default <repo>/install): the built Velox4 and
# Tools4 in EXE; each System/Mdb/<file>.sql made into the SQLite file <file>, in DATA for the
# company databases Velox400.mdb and Trad400.mdb, in System/Mdb for the others; the settings
# files and report templates copied as they are. The databases are made anew.
set -e
here=$(cd "$(dirname "$0")" && pwd)
repo=$(cd "$here/../.." && pwd)
dir=${1:-$repo/install}
mkdir -p "$dir"
dir=$(cd "$dir" && pwd)
mkdir -p "$dir"/{EXE,System/Mdb,System/Reports,DATA/Images,DATA/Reports,DataUser,Tmp,Trf}
for bin in "$repo/002_Velox4/src/bin/Debug/net48" "$repo/001_Tools4/src/bin/Debug/net48"; do
    if [ -d "$bin" ]; then cp -a "$bin"/. "$dir/EXE/"; fi
done
cd "$here"
find . -type f ! -name '*.sql' ! -name install.sh -exec cp --parents {} "$dir/" \;
for sql in System/Mdb/*.sql; do
    db=$(basename "$sql" .sql)
    case "$db" in
        Velox400.mdb|Trad400.mdb) db="$dir/DATA/$db" ;;
        *) db="$dir/System/Mdb/$db" ;;
    esac
    rm -f "$db"
    sqlite3 "$db" < "$sql"
done
echo "Install folder: $dir"
