Option Strict Off
Option Explicit On

''' <summary>
''' Shows the state of the active document in List1 (filled by Document.DebugDump).
''' </summary>
Friend Class frmDocDump
    Inherits System.Windows.Forms.Form

End Class
