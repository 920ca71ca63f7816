#!/bin/sh
# Stand-in for the admin's backup_database.bat (backs up the hotel database): logs its name beside the program.
echo backup_database.bat >> "$(dirname "$0")/../stubs.log"
