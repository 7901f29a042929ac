#!/usr/bin/env bash
# Runs a command in a network namespace of its own with only the loopback up, where this
# machine's name resolves to 127.0.0.1, so every connection stays on the loopback.
exec unshare --net --mount bash -c '
  ip link set lo up
  hosts=$(mktemp)
  printf "127.0.0.1 localhost %s\n" "$(hostname)" > "$hosts"
  mount --bind "$hosts" /etc/hosts
  exec "$@"' isolated "$@"
