#!/bin/sh
# Stand-in for the admin's shutdown.bat (shuts the hotel server down; here it sets the stand-in status page to Offline): logs its name beside the program.
printf Offline > "$(dirname "$0")/../site/status.php"
echo shutdown.bat >> "$(dirname "$0")/../stubs.log"
