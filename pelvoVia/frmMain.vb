''' <summary>
''' Form that AutoVHC creates as its interop form instance; loading it runs no code.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
