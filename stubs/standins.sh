# Sourced by run-tests.sh and start.sh from the repository root: starts the stand-ins for the
# program's outside hosts (README, "Stand-ins") and stops what it started when the calling script
# ends. OBNOLIO_NOVO=1 starts from an empty database; OBNOLIO_BANCO names the PostgreSQL database.
export OBNOLIO_HOSTS=/tmp/obnolio-hosts
banco=${OBNOLIO_BANCO:-obnolio}
standins_pids=()
standins_stop() { [ ${#standins_pids[@]} -gt 0 ] && kill "${standins_pids[@]}" 2>/dev/null; wait 2>/dev/null; }
trap standins_stop EXIT

dotnet build stubs/SqlServer -c Release -nologo -v q > /dev/null || exit 1
dotnet build stubs/Hosts -c Release -nologo -v q > /dev/null || exit 1

# PostgreSQL does the SQL work behind the SQL Server stand-in.
# The stand-in runs as the postgres user, which reaches it through its socket.
pg_ctlcluster 15 main start 2>/dev/null
[ "${OBNOLIO_NOVO:-0}" = 1 ] && su postgres -c "dropdb --if-exists $banco"
OBNOLIO_PG="Host=/var/run/postgresql;Username=postgres;Database=$banco" HOME=/var/lib/postgresql \
    setpriv --reuid=postgres --regid=postgres --init-groups dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll &
standins_pids+=($!)

# SMTP, the CNPJ web service and the GSM modem; what they receive lands in $OBNOLIO_HOSTS.
rm -rf "$OBNOLIO_HOSTS"
dotnet stubs/Hosts/bin/Release/net10.0/Hosts.dll "$OBNOLIO_HOSTS" > /dev/null & standins_pids+=($!)
export MONO_CONFIG=$OBNOLIO_HOSTS/mono-pty.config

# Printing: CUPS with a PDF queue as the default printer.
pgrep -x cupsd > /dev/null || cupsd < /dev/null > /dev/null 2>&1
lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF

for i in $(seq 60); do
    (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && [ -f "$MONO_CONFIG" ] && break
    sleep 1
done

# The firm's own images, opened at fixed Windows paths: under Mono each such path is a file name
# in the working folder.
imagens_da_empresa() {
    for f in 'C:\LogoSYS\logo.jpg' 'C:\LogoSYS\selo1.jpg' 'C:\LogoSYS\recibo1.jpg' 'C:\DropBox\Logo\Recibo.jpg'; do
        cp src/Resources/Blank.jpg "$1/$f"
    done
}

# The firm's database file that Ferramentas > Backup copies, "<exe folder>\Information Sources\
# portfolioDB.mdb" (a blank placeholder), and the folder it copies to, "C:\Program Files\
# PortfolioGen2.0". With MONO_IOMAP=all Mono reads each "\" as "/" and keeps "C:" as a relative
# folder name: the file is under the program's folder, the folder under the working one (here the
# same).
backup_da_empresa() {
    mkdir -p "$1/Information Sources" "$1/C:/Program Files/PortfolioGen2.0"
    : > "$1/Information Sources/portfolioDB.mdb"
}
