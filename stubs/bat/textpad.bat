#!/bin/sh
# Stand-in for the admin's textpad.bat (runs the text editor): logs its name beside the program.
echo textpad.bat >> "$(dirname "$0")/../stubs.log"
