' Stand-in for the Btrieve engine and its BtLib .NET wrapper (no Btrieve engine exists on this
' machine): the operation and status codes, with Btrieve's own numbers, that 001 uses or that
' this stand-in returns.

''' <summary>
''' Btrieve operation codes passed to Native.BtrCall, Record.Read/Write and Extended.Read.
''' </summary>
Public Enum Operation As Short
    Open = 0
    Close = 1
    Insert = 2
    Update = 3
    Delete = 4
    GetEqual = 5
    GetNext = 6
    GetGreaterOrEqual = 9
    GetFirst = 12
    Create = 14
    GetNextExtended = 36
End Enum

''' <summary>
''' Btrieve status codes returned by the stand-in engine.
''' </summary>
Public Enum StatusCode As Short
    Success = 0
    InvalidOperation = 1
    IOError = 2
    FileNotOpen = 3
    KeyValueNotFound = 4
    InvalidKeyNumber = 6
    InvalidPositioning = 8
    EndOfFile = 9
    FileNotFound = 12
    DataBufferLengthOverrun = 22
    NotABtrieveFile = 30
End Enum
