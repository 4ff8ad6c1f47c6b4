#!/bin/bash
# FTP stand-in: starts ProFTPD on 127.0.0.1:21 in the background in place of the program's web
# servers (ftp.example, lorvotor.example), with the accounts the code holds (stubs/ftp/accounts)
# and a served tree laid out with the applications/... folders the code names and the starting
# preset library (stubs/ftp/library).
# Needs the Debian package proftpd-core (installs nothing itself). Run as root.
# Safe to run again: it lays out only what is missing and starts the server only if it is not
# running. Files uploaded earlier stay until the tree (/tmp/ftp-stand-in/root) is removed.
set -e

HERE="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
SRC="$(cd "$HERE/../.." && pwd)/src"
RUN=/tmp/ftp-stand-in
ROOT="$RUN/root"
APPS="$ROOT/applications"

# The host names in the code point at this machine.
for NAME in ftp.example lorvotor.example; do
    if ! awk -v n="$NAME" '$1 == "127.0.0.1" { for (i = 2; i <= NF; i++) if ($i == n) f = 1 } END { exit !f }' /etc/hosts; then
        echo "127.0.0.1 $NAME" >> /etc/hosts
    fi
done

mkdir -p "$RUN"

# Served tree: the folders the code names, plus every other ftp://.../applications/.../ folder
# written in the code (the safety-code folders of SubmitError).
mkdir -p "$APPS/PowerLab_Presets_(English)/Graphs" "$APPS/PowerLab_8v2_PCErrors"
grep -rhoE --include='*.vb' 'ftp://(ftp|lorvotor)\.example/applications/[^"]*/' "$SRC" 2>/dev/null \
    | sed -E 's#^ftp://[^/]+/applications/##' | sort -u | while read -r DIR; do
        mkdir -p "$APPS/$DIR"
    done

# The combined error list the code downloads before the single files: an empty DataSet,
# compressed the way the code's UnCompressXML reads it (gzip; must match CompressXML/UnCompressXML).
empty_list() { # file, DataSet name
    if [ ! -s "$1" ]; then
        printf '<?xml version="1.0" standalone="yes"?>\r\n<%s />' "$2" | gzip -n -c > "$1"
    fi
}
# The preset library starts as stubs/ftp/library (made by the program's own code, see the
# note there): the combined list, each preset's single file and its graph. Laid out only when
# the folder has no list yet, so what users upload, edit and delete stays.
PRESETS="$APPS/PowerLab_Presets_(English)"
if [ ! -s "$PRESETS/WebPresets.xml" ]; then
    cp -n "$HERE/library/"*.xml "$PRESETS/"
    cp -n "$HERE/library/Graphs/"*.xml "$PRESETS/Graphs/"
fi
ERRORLOG="$(grep -rhoE --include='*.vb' '(^|[^A-Za-z])ErrorLogURL As String = "ftp://(ftp|lorvotor)\.example/applications/[^"]*/"' "$SRC" 2>/dev/null \
    | sed -E 's#^.*"ftp://[^/]+/applications/##; s#"$##' | head -n 1)"
if [ -n "$ERRORLOG" ]; then
    empty_list "$APPS/$ERRORLOG/Errors.xml" DataSetLog
fi
chown -R nobody:nogroup "$ROOT"

# Accounts: virtual users (all working as nobody, home = the served tree) in the AuthUserFile.
umask 077
: > "$RUN/passwd.new"
grep -Ev '^[[:space:]]*(#|$)' "$HERE/accounts" | while read -r USERNAME PASSWORD; do
    printf '%s:%s:65534:65534::%s:/bin/false\n' "$USERNAME" \
        "$(perl -e 'my @c = ("a".."z", "A".."Z", 0..9); my $s = join "", map { $c[rand @c] } 1..8; print crypt($ARGV[0], "\$1\$$s\$")' "$PASSWORD")" \
        "$ROOT" >> "$RUN/passwd.new"
done
mv "$RUN/passwd.new" "$RUN/passwd"
echo 'nogroup:x:65534:' > "$RUN/group"
umask 022

listening() { (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; }

if [ -f "$RUN/proftpd.pid" ] && kill -0 "$(cat "$RUN/proftpd.pid")" 2>/dev/null; then
    exit 0
fi
if listening; then
    echo "ftp stand-in: another server already listens on 127.0.0.1:21 (a packaged proftpd? stop it first)" >&2
    exit 1
fi
# proftpd puts itself in the background and writes /tmp/ftp-stand-in/proftpd.pid.
proftpd -c "$HERE/proftpd.conf" > "$RUN/proftpd.out" 2>&1 < /dev/null
for _ in $(seq 1 50); do
    listening && exit 0
    sleep 0.1
done
echo "ftp stand-in: proftpd did not start, see $RUN/proftpd.out and $RUN/proftpd.log" >&2
exit 1
