Option Strict Off
Option Explicit On

''' <summary>
''' Lists the names of the procedures entered, in List1, while GBL_EventLog (ZZStart) or GBL_EventLog1
''' (ZZEnt) is on (DebugTrace).
''' </summary>
Friend Class EventLog
    Inherits System.Windows.Forms.Form

End Class
