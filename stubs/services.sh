# Sourced by stubs/start.sh and tests/run.sh with a folder for the stand-ins' data: starts on loopback
# the web stand-in (stubs/StandIns.vb), Debian's pyftpdlib FTP server (account "Account", password
# "Password", its files in FOLDER/ftp) and aiosmtpd mail server (what it receives in FOLDER/mail.log),
# stops them when the shell exits, and sets what the program and the stand-ins read: PATH (ftp.exe,
# ftp, shutdown.exe), HISTOGRAM_WEB, HISTOGRAM_FTP, HISTOGRAM_SMTP, ALSA_CONFIG_PATH, MONO_IOMAP.
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
data=$1
mkdir -p "$data/ftp" "$data/web"
cp "$stubs/dyndns_accounts.txt" "$stubs/HPversion.htm" "$data/web/"
free_port() {
    python3 -c 'import socket; s = socket.socket(); s.bind(("127.0.0.1", 0)); print(s.getsockname()[1])'
}
web_port=$(free_port)
ftp_port=$(free_port)
smtp_port=$(free_port)
mono "$stubs/bin/StandIns.exe" web "$web_port" "$data/web" > "$data/web.log" 2>&1 &
services="$!"
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p "$ftp_port" -u Account -P Password -d "$data/ftp" -w > "$data/ftp.log" 2>&1 &
services="$services $!"
/usr/bin/python3 -u -m aiosmtpd -n -l "127.0.0.1:$smtp_port" > "$data/mail.log" 2>&1 &
services="$services $!"
trap 'kill $services 2> /dev/null' EXIT
for port in $web_port $ftp_port $smtp_port; do
    for try in $(seq 50); do
        (echo > "/dev/tcp/127.0.0.1/$port") 2> /dev/null && break
        sleep 0.2
    done
done
export PATH="$stubs/bin:$PATH"
export HISTOGRAM_WEB="127.0.0.1:$web_port" HISTOGRAM_FTP="127.0.0.1:$ftp_port" HISTOGRAM_SMTP="127.0.0.1:$smtp_port"
export HISTOGRAM_STANDINS="$data"
export ALSA_CONFIG_PATH="/usr/share/alsa/alsa.conf:$stubs/alsa.conf"
export MONO_IOMAP=all
