#!/bin/sh
# Stand-in for the admin's backup_web.bat (backs up the hotel web site): logs its name beside the program.
echo backup_web.bat >> "$(dirname "$0")/../stubs.log"
