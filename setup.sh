#!/usr/bin/env bash
# Creates the data folders and the three databases (SQLite files under their Jet names) where the
# settings point when the program runs from the repository root. An existing file is left alone:
# to start over, delete the .mdb files and run this again.
set -e
cd "$(dirname "$0")"
mkdir -p data/Server data/Locale/Database data/Locale/Log
for db in data/Server/DBArchCartelle data/Server/DBConfig data/Locale/Database/DBClient; do
    [ -e "$db.mdb" ] || sqlite3 "$db.mdb" < "src/Database/$(basename "$db").sql"
done
