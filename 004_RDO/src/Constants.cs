/*
 * Declares COM-identified enumerations whose integer codes name column attributes, column status,
 * cursor drivers, column data types and parameter directions, so callers can use names where
 * numbers are passed.
 */
namespace RDO
{
    using System.Runtime.InteropServices;

    [Guid("B8F4259B-AB49-11CE-9296-08002B369A33")]
    public enum AttributeConstants
    {
        /// <summary>
        /// Each attribute is a single distinct bit, so a fixed, updatable column reads 1 | 32 = 33,
        /// and one attribute is tested with a bitwise AND.
        /// </summary>
        rdFixedColumn = 1,
        rdVariableColumn = 2,
        rdAutoIncrColumn = 16,
        rdUpdatableColumn = 32,
        rdTimestampColumn = 64
    }

    [Guid("DAC898B3-A9FA-11CF-817E-00AA00A40C25")]
    public enum ColumnStatusConstants
    {
        rdColUnmodified = 0,
        rdColModified = 1
    }

    [Guid("B8F42591-AB49-11CE-9296-08002B369A33")]
    public enum CursorDriverConstants
    {
        rdUseIfNeeded = 0,
        rdUseOdbc = 1,
        rdUseServer = 2,
        rdUseClientBatch = 3,
        rdUseNone = 4
    }

    [Guid("B8F4259D-AB49-11CE-9296-08002B369A33")]
    public enum DataTypeConstants
    {
        rdTypeCHAR = 1,
        /// <summary>
        /// Members without a value count on from the one before, so NUMERIC is 2 and VARCHAR is 12,
        /// while LONGVARCHAR onward carry explicit negative codes.
        /// </summary>
        rdTypeNUMERIC,
        rdTypeDECIMAL,
        rdTypeINTEGER,
        rdTypeSMALLINT,
        rdTypeFLOAT,
        rdTypeREAL,
        rdTypeDOUBLE,
        rdTypeDATE,
        rdTypeTIME,
        rdTypeTIMESTAMP,
        rdTypeVARCHAR,
        rdTypeLONGVARCHAR = -1,
        rdTypeBINARY = -2,
        rdTypeVARBINARY = -3,
        rdTypeLONGVARBINARY = -4,
        rdTypeBIGINT = -5,
        rdTypeTINYINT = -6,
        rdTypeBIT = -7,
        rdTypeWCHAR = -8,
        rdTypeWVARCHAR = -9,
        rdTypeWLONGVARCHAR = -10,
        rdTypeGUID = -11
    }

    [Guid("B8F4259E-AB49-11CE-9296-08002B369A33")]
    public enum DirectionConstants
    {
        rdParamInput = 0,
        rdParamInputOutput = 1,
        rdParamOutput = 2,
        rdParamReturnValue = 3
    }

}
