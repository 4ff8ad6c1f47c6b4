#!/bin/bash
# FTP stand-in: stops the proftpd that stubs/ftp/start.sh started (by its recorded process id).
# The served tree /tmp/ftp-stand-in/root is kept.
RUN=/tmp/ftp-stand-in
if [ -f "$RUN/proftpd.pid" ]; then
    kill "$(cat "$RUN/proftpd.pid")" 2>/dev/null || true
    rm -f "$RUN/proftpd.pid"
fi
