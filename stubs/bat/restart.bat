#!/bin/sh
# Stand-in for the admin's restart.bat (restarts the hotel server; here it sets the stand-in status page to Online): logs its name beside the program.
printf Online > "$(dirname "$0")/../site/status.php"
echo restart.bat >> "$(dirname "$0")/../stubs.log"
