#!/usr/bin/env bash
# Stand-in for what the WelleVel installers leave on a machine: lays out in FOLDER a WelleVel client
# folder, a WelleVel Server folder (its .mdb databases are SQLite files here) and the registry keys
# that WelleVel Update reads, in Mono's registry under $MONO_REGISTRY_PATH (default /etc/mono/registry).
# Usage: stubs/sample-install.sh FOLDER   (whatever FOLDER held is replaced)
set -e
root=$(realpath -m "$1")
client="$root/WelleVel"
server="$root/Server"
reg="${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/x-plan"

rm -rf "$root" "$reg"
mkdir -p "$client/Library" "$server/Common" "$server/Empty" "$server/Data/Azienda1" "$server/Data/Azienda2" "$server/Report/Fattura"
echo "WelleVel 2.0.0.0 (sample program)" > "$client/WelleVel.exe"
echo "WelleVel SDK 2.0.0.0 (sample library)" > "$client/WelleVel_SDK.dll"
echo "Anagrafica 1.0.0.0 (sample entity)" > "$client/Library/Anagrafica.dll"
echo "Contabilita 1.2.0.0 (sample entity)" > "$client/Library/Contabilita.dll"
echo "Fattura (sample report)" > "$server/Report/Fattura/Fattura.rpt"

# db FILE VERSION [SQL]: a database whose Settings table carries VERSION (four parts).
db() {
    IFS=. read -r major minor build revision <<< "$2"
    sqlite3 "$1" "CREATE TABLE Settings (SettingsName TEXT PRIMARY KEY, SettingsValue TEXT);
        INSERT INTO Settings VALUES ('VersionMajor', '$major'), ('VersionMinor', '$minor'),
        ('VersionBuild', '$build'), ('VersionRevision', '$revision'); $3"
}
db "$server/Common/Setting.mdb" 1.0.0.0 "CREATE TABLE AdminPermission (EntityName TEXT);"
db "$server/Common/Tabelle.mdb" 1.0.0.0 "CREATE TABLE Causali (Codice TEXT, Descrizione TEXT);"
db "$server/Empty/Archivio.mdb" 1.0.0.0 "CREATE TABLE Clienti (Id INTEGER PRIMARY KEY, Nome TEXT);"
cp "$server/Empty/Archivio.mdb" "$server/Data/Azienda1/"
cp "$server/Empty/Archivio.mdb" "$server/Data/Azienda2/"

# key PATH NAME VALUE ...: a registry key with string values, as Mono keeps it (lower-case folders).
key() {
    mkdir -p "$reg/$1"
    local file="$reg/$1/values.xml"
    shift
    echo "<values>" > "$file"
    while [ $# -gt 0 ]; do
        echo "<value name=\"$1\" type=\"string\">$2</value>" >> "$file"
        shift 2
    done
    echo "</values>" >> "$file"
}
key wellevel DirectoryPath "$client" WelleVel_Version 2.0.0.0 WelleVel_SDK_Version 2.0.0.0
key wellevel/library/anagrafica Description "Anagrafica clienti" Version 1.0.0.0 License ANA-01
key wellevel/library/contabilita Description "Contabilità generale" Version 1.2.0.0 License CON-01
key "wellevel server" ServerPath "$server"
echo "Sample installation in $root, registry in $reg"
