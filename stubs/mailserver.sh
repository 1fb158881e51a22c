#!/usr/bin/env bash
# Stand-in for the program's FTP mail server (not part of the program): Debian's pyftpdlib, a real
# FTP server, on port 21 with the login that src/AnonMail/Form2.vb uses, writing allowed, serving
# the folder given (default /tmp/anonmail-ftp) that holds src/db/mail/svc_blacklist.txt, one address
# a line. It points mailhost.example at this machine through /etc/hosts. Runs in the foreground.
root=${1:-/tmp/anonmail-ftp}
mkdir -p "$root/src/db/mail"
touch "$root/src/db/mail/svc_blacklist.txt"
grep -q '^127\.0\.0\.1 mailhost\.example$' /etc/hosts || echo '127.0.0.1 mailhost.example' >> /etc/hosts
exec /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -w -d "$root" -u mailhost.example -P FTP_PASSWORD_PLACEHOLDER
