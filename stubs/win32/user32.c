/* Stand-in for user32's ReleaseCapture, built into libuser32.so for Mono. The dialogs call it
 * on every Move before they send the window-move message; here there is no capture to drop. */
int ReleaseCapture(void)
{
    return 1;
}
