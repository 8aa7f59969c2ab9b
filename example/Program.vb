''' <summary>
''' Does the desktop program's part: creates AutoVHC, initializes it and exports one order.
''' Arguments: username password sitecode integrationid strConnect IdOrder
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Dim objAutoVHC As New pelvoVia.Interop.AutoVHC
        objAutoVHC.Initialize(args(0), args(1), args(2), args(3), args(4))
        objAutoVHC.ExportOrder(CInt(args(5)))
    End Sub
End Module
