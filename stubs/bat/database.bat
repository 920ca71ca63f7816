#!/bin/sh
# Stand-in for the admin's database.bat (opens the hotel database): logs its name beside the program.
echo database.bat >> "$(dirname "$0")/../stubs.log"
