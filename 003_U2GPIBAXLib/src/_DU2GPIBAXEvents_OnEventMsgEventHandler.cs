/*
 * Managed delegate for handling that two-integer event, kept hidden from COM.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace U2GPIBAXLib
{
  [ComVisible(false)]
  public delegate void _DU2GPIBAXEvents_OnEventMsgEventHandler(int wParam, int lParam);
}
