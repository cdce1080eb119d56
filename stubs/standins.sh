# Starts the stand-ins in stubs/ that a run needs, each unless something already listens on its port,
# and stops those it started, by process id. Sourced by start.sh and test.sh, which set $root.
started=()

listening() {
    (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null
}

start_standin() {  # name port
    listening "$2" && return 0
    mono "$root/stubs/$1/bin/Debug/$1.exe" &
    started+=($!)
    for _ in $(seq 100); do
        listening "$2" && return 0
        sleep 0.2
    done
    echo "$1 does not listen on port $2" >&2
    return 1
}

stop_standins() {
    [ ${#started[@]} -eq 0 ] || kill "${started[@]}" 2>/dev/null || true
}
