#!/bin/sh
# Stand-in for the launcher's web server (http://launcher.example/): Python's http.server serves
# the plain files under stubs/web on 127.0.0.1 port 80. Point launcher.example at 127.0.0.1 in
# /etc/hosts for a run; the code's URLs stay as they are.
exec python3 -m http.server 80 --bind 127.0.0.1 --directory "$(dirname "$0")/web"
