#!/bin/sh
# Stand-in for the admin's config.bat (opens the hotel's settings.ini for editing): logs its name beside the program.
echo config.bat >> "$(dirname "$0")/../stubs.log"
