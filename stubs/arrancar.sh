#!/bin/bash
# Arranca lo que el programa necesita en esta máquina: PostgreSQL (motor del sustituto de SQL Server),
# el sustituto de SQL Server (stubs/SqlServidor) en 127.0.0.1,14330, la impresora PDF (CUPS + cups-pdf)
# como predeterminada y Xvfb cuando no hay pantalla. Uso: source stubs/arrancar.sh
RAIZ="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
export MONO_IOMAP=all
mkdir -p /var/lib/renbevo/SierraBD/Cer /var/lib/renbevo/Imagenes
cp "$RAIZ"/src/Imagenes/* /var/lib/renbevo/Imagenes/
pg_ctlcluster 15 main start 2>/dev/null || true
for i in $(seq 120); do pg_isready -q -h 127.0.0.1 && break; sleep 0.5; done
su postgres -c "psql -qtc \"SELECT 1 FROM pg_roles WHERE rolname='renbevo'\"" | grep -q 1 || \
    su postgres -c "psql -qc \"CREATE ROLE renbevo LOGIN SUPERUSER PASSWORD 'renbevo'\""
if ! pgrep -f SqlServidor.dll >/dev/null; then
    dotnet build -v q -nologo "$RAIZ/stubs/SqlServidor" >/dev/null
    nohup dotnet "$RAIZ"/stubs/SqlServidor/bin/Debug/net10.0/SqlServidor.dll 14330 /var/lib/renbevo/SierraBD/Cer \
        "$RAIZ/sql" "Host=127.0.0.1;Port=5432;Username=renbevo;Password=renbevo" > /tmp/SqlServidor.log 2>&1 &
    for i in $(seq 120); do (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.5; done
fi
if command -v cupsd >/dev/null; then
    pgrep cupsd >/dev/null || cupsd
    sleep 1
    lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null || lpadmin -p PDF -E -v cups-pdf:/ -m everywhere 2>/dev/null
    lpadmin -d PDF
fi
if [ -z "$DISPLAY" ]; then
    pgrep -f "Xvfb :99" >/dev/null || (Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &)
    export DISPLAY=:99
fi
# Datos de muestra en la base de certificados del año en curso: cargar_muestra
cargar_muestra() {
    dotnet "$RAIZ"/stubs/SqlServidor/bin/Debug/net10.0/SqlServidor.dll cargar /var/lib/renbevo/SierraBD/Cer "$RAIZ/sql" \
        "Host=127.0.0.1;Port=5432;Username=renbevo;Password=renbevo" "BDCer_Sierra_${1:-$(date +%Y)}" "$RAIZ/stubs/Muestra.sql"
}
