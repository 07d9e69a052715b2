#!/usr/bin/env bash
# Starts the replacement for the lessons' FTPS server (lessons_server.py) in the background,
# unless it already listens, and waits until it does.
listening() { (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; }
listening && exit 0
/usr/bin/python3 "$(dirname "$0")/lessons_server.py" > /tmp/lessons_server.log 2>&1 &
for _ in $(seq 150); do
  listening && exit 0
  sleep 0.2
done
echo "The lessons server did not start: see /tmp/lessons_server.log" >&2
exit 1
