#!/bin/sh
# Stand-in for the running main program: a process carrying its name (a copy of sleep) until it is closed.
dir=$(mktemp -d)
cp "$(command -v sleep)" "$dir/Ref'r'Ranger"
exec "$dir/Ref'r'Ranger" infinity
