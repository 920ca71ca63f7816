#!/bin/sh
# Stand-in for the admin's backup_server.bat (backs up the hotel server): logs its name beside the program.
echo backup_server.bat >> "$(dirname "$0")/../stubs.log"
