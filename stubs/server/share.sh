#!/usr/bin/env bash
# Stand-in for the café server's share. It reads IPSetting and MainFolder from the menu's
# GsaveLight.exe.config and lays out \\<IPSetting>\<MainFolder>\root.{...} where Mono maps it,
# /<IPSetting>/<MainFolder>/root.{...}: the databases made from src/schema with sample rows, and
# the cover pictures. An existing share is left as it is, unless --new is given.
# Usage: share.sh <the menu's output folder> [--new]
set -e
here=$(cd "$(dirname "$0")" && pwd)
setting() { sed -n "/name=\"$1\"/,/<\/setting>/s:.*<value>\(.*\)</value>.*:\1:p" "$2/GsaveLight.exe.config"; }
root="/$(setting IPSetting "$1")/$(setting MainFolder "$1")/root.{CB1DFE3A-EDFF-4d1f-867D-8ADB02926F4B}"
if [ -d "$root" ] && [ "$2" != --new ]; then exit 0; fi
rm -rf "$root"
mkdir -p "$root/Dbase" "$root/system/[GameCovers]/GameCovers"
for schema in "$here"/../../src/schema/*.sql; do
    sqlite3 "$root/Dbase/$(basename "$schema" .sql)" < "$schema"
done
cd "$root/Dbase"
# This PC is assigned to the account player1, an admin (level 3).
sqlite3 Clients.mdb "INSERT INTO CLientPC VALUES ('$(hostname)', 'player1');"
sqlite3 Accounts.mdb "INSERT INTO ACCOUNTS VALUES ('player1', 1234.5, 7, 'Gold');"
sqlite3 dbase.mdb "INSERT INTO TBLLOGIN VALUES ('player1', 3);"
# The template that each account's Time\<account>.dbf is copied from: 1.5 hours left.
sqlite3 time.dbf "INSERT INTO timerlogs VALUES (1, '', '', 5400);"
sqlite3 settings.mdb "INSERT INTO Settings VALUES (1, 1);"
# Bash, SQLite and Mono stand for games installed on this PC; the others are not installed here.
sqlite3 SaveGames.mdb <<'SQL'
INSERT INTO SvGLocation VALUES
 (1, 'Space Raiders', 'A1F3C0DE', 'Online Games', 'C:\Games\Space Raiders\', 'raiders.exe', 1),
 (2, 'Net Arena', 'B2E4D1AF', 'Online Games', 'C:\Games\Net Arena\', 'arena.exe', 1),
 (3, 'Bash', 'C3D5E2B0', 'Offline Games', '/bin/', 'bash', 1),
 (4, 'Chess Master', 'D4C6F3A1', 'Offline Games', 'C:\Games\Chess Master\', 'chess.exe', 1),
 (5, 'Web Browser', 'E5B7A4C2', 'Internet', 'C:\Program Files\Browser\', 'browser.exe', 1),
 (6, 'Chat', 'F6A8B5D3', 'Internet', 'C:\Program Files\Chat\', 'chat.exe', 1),
 (7, 'SQLite', 'A7F9C6E4', 'Applications', '/usr/bin/', 'sqlite3', 1),
 (8, 'Office Writer', 'B8E0D7F5', 'Applications', 'C:\Program Files\Office\', 'writer.exe', 1),
 (9, 'Mono', 'C9D1E8A6', 'Mini Games', '/usr/bin/', 'mono', 1),
 (10, 'Puzzle Blocks', 'D0C2F9B7', 'Mini Games', 'C:\Games\Puzzle Blocks\', 'puzzle.exe', 1),
 (11, 'Hidden Tool', 'E1B3A0C8', 'Applications', '/bin/', 'ls', 0);
SQL
cp "$here"/covers/*.jpg "$root/system/[GameCovers]/GameCovers/"
