#!/bin/sh
# Stand-in for StarFax's send-confirmation program (F6 確認 starts it; the screen waits until it exits).
# Shows the fax queue, QUEUE.TXT in $STARFAX_SEND_FOLDER (see StarFax.vb), in a window (zenity,
# Debian package zenity) and exits when a person closes the window.
QUEUE="$STARFAX_SEND_FOLDER/QUEUE.TXT"
[ -n "$STARFAX_SEND_FOLDER" ] && [ -f "$QUEUE" ] || QUEUE=/dev/null
zenity --text-info --title="StarFax 送信確認 $STARFAX_SEND_FOLDER" --width=700 --height=400 --filename="$QUEUE"
exit 0
