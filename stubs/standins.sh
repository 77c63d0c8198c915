#!/usr/bin/env bash
# Starts the stand-ins for the servers PelbeDor talks to, on this machine (stubs/install.sh first):
# MariaDB on 127.0.0.1:1433 for SQL Server, pyftpdlib on port 21 for the download server, and
# python3's http.server on port 80 for the web page that checkping reads. It may be run again.
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
run="$stubs/run"

# SQL Server: the schema and the sample data.
(exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null || service mariadb restart
mariadb < "$stubs/../db/schema.sql"
mariadb < "$stubs/sample-data.sql"

# The download server serves the module stand-in under every name that PelbeDor downloads.
dotnet build "$stubs/module/ModuleStandIn.vbproj" -o "$run/module" -v q -nologo
mkdir -p "$run/ftp/appserver.example/downloads"
for name in DradariaUpdater PelbeDor DradariaOLFnet DradariaREDnet DradariaLonNet DradariaRECEPTnet \
            VReceptResearch VMedlemsreg DradariaLAB DradariaCALENDER; do
    cp "$run/module/ModuleStandIn.exe" "$run/ftp/appserver.example/downloads/$name.exe"
done
if ! (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; then
    nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -u ftpuser -P '<FTP_PASSWORD>' \
        -d "$run/ftp" > "$run/ftp.log" 2>&1 &
fi

# The web page whose answer tells that the server is online.
mkdir -p "$run/www/Familypix"
echo "online" > "$run/www/Familypix/Writings.asp"
if ! (exec 3<>/dev/tcp/127.0.0.1/80) 2>/dev/null; then
    nohup /usr/bin/python3 -m http.server 80 --bind 127.0.0.1 --directory "$run/www" > "$run/www.log" 2>&1 &
fi
for port in 21 80; do
    for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
done
