#!/bin/sh
# Stand-in for the vendor's help launcher (run by Help > Help): records that help was asked for.
here=$(dirname "$0")
echo "$(date '+%Y-%m-%d %H:%M:%S') help requested" >> "$here/shelp.log"
echo "shelp.bat: help requested (logged in $here/shelp.log)"
