#!/usr/bin/env bash
# Stand-in install: what PelbeDor needs on a Debian machine without Windows, SQL Server or the
# company's servers. Run as root; it may be run again.
set -e
export DEBIAN_FRONTEND=noninteractive
need=""
for p in mono-complete xvfb xauth unixodbc odbc-mariadb mariadb-server mariadb-client python3-pyftpdlib; do
    dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
    apt-get update
    apt-get install -y --no-install-recommends $need
fi

# The host names the code calls point at this machine.
grep -q "sql.appserver.example" /etc/hosts ||
    echo "127.0.0.1 sql.appserver.example ftp.appserver.example www.familysite.example" >> /etc/hosts

# The ODBC data source that src/Foretag.txt names, on the MariaDB stand-in.
grep -q "^\[DradariaODBC\]" /etc/odbc.ini 2>/dev/null || cat >> /etc/odbc.ini <<'INI'
[DradariaODBC]
Driver = MariaDB Unicode
Server = 127.0.0.1
Port = 1433
Database = DradariaDemo
INI

# The SQL Server stand-in listens where the code looks for SQL Server: 127.0.0.1, port 1433.
cat > /etc/mysql/mariadb.conf.d/60-pelbedor.cnf <<'CNF'
[mysqld]
port = 1433
bind-address = 127.0.0.1
CNF
