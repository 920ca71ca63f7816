#!/bin/sh
# Stand-in for the admin's backup.bat (runs all backups): logs its name beside the program.
echo backup.bat >> "$(dirname "$0")/../stubs.log"
