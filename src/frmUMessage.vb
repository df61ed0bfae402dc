' Builds the form by calling the base constructor, then InitializeComponent.
Partial Class frmUMessage

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
