/*
 * Defines two enums, each with a fixed COM GUID: bit flags for a print dialog's options and the
 * values for page orientation.
 */
using System.Runtime.InteropServices;

namespace MSComDlg {
    [Guid("05428B50-E613-11CD-A2D5-08002B336F60")]
    public enum PrinterConstants {
        /// <summary>
        /// Zero sets no bit, so check it by equality; a bitwise AND against it always yields zero.
        /// </summary>
        cdlPDAllPages = 0,
        cdlPDCollate = 16,
        cdlPDDisablePrintToFile = 0x80000,
        cdlPDHidePrintToFile = 0x100000,
        cdlPDNoPageNums = 8,
        cdlPDNoSelection = 4,
        cdlPDNoWarning = 128,
        cdlPDPageNums = 2,
        cdlPDPrintSetup = 0x40,
        cdlPDPrintToFile = 0x20,
        cdlPDReturnDC = 0x100,
        cdlPDReturnDefault = 0x400,
        cdlPDReturnIC = 0x200,
        cdlPDSelection = 1,
        cdlPDHelpButton = 0x800,
        cdlPDUseDevModeCopies = 0x40000
    }
    
    [Guid("DE7CF09C-0E9A-11D1-8B7A-0000F8754DA1")]
    public enum PrinterOrientationConstants {
        /// <summary>
        /// The values start at 1, so a default-initialized field (0) matches neither member.
        /// </summary>
        cdlPortrait = 1,
        cdlLandscape = 2
    }
}
