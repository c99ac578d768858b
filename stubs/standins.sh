# Sourced by run-tests.sh and start.sh: starts the stand-ins for the program's outside hosts
# (README, "Stand-ins") and stops what it started when the calling script ends.
standins_stop() { :; }
trap standins_stop EXIT
