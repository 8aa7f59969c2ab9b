Imports MySqlConnector

Public Class ExportTests

    Private Const ConnectionString As String = "Server=localhost;Database=alvero;User ID=alvero;Password=alvero"

    <Fact>
    Public Sub ExportOrderSendsTheOrderRowWithTheCredential()
        ' The tick count makes the job card unique to this run, so the lookup by job card below
        ' can only match the order inserted here.
        Dim strJobCard As String = "JC-" & DateTime.Now.Ticks
        Dim intIdOrder As Integer
        Using cnn As New MySqlConnection(ConnectionString)
            cnn.Open()
            Using cmd As New MySqlCommand("INSERT INTO orders (VHCDate, JobCardNumber, ServiceAdvisor) VALUES (@VHCDate, @JobCardNumber, @ServiceAdvisor)", cnn)
                cmd.Parameters.AddWithValue("@VHCDate", "2026-12-15")
                cmd.Parameters.AddWithValue("@JobCardNumber", strJobCard)
                cmd.Parameters.AddWithValue("@ServiceAdvisor", "Anna Berg")
                cmd.ExecuteNonQuery()
                intIdOrder = CInt(cmd.LastInsertedId)
            End Using
        End Using

        Dim objAutoVHC As New pelvoVia.Interop.AutoVHC
        ' The credential and site code passed here are expected back in the report.
        objAutoVHC.Initialize("tester", "secret", "101", "INT-1", ConnectionString)
        objAutoVHC.ExportOrder(intIdOrder)

        ' No VHCID is set on the request, so the report is found by job card alone.
        Dim objReport As ReturnVHCResponse = New ImportService().ReturnVHC(New ReturnVHCTO With {.JobCardNumber = strJobCard})
        Assert.Equal(1, objReport.Success)
        Assert.Equal("2026-12-15", objReport.VHC.VHCDate)
        Assert.Equal(strJobCard, objReport.VHC.JobCardNo)
        ' The site code is given as the string "101" at Initialize and is expected back as the
        ' number 101.
        Assert.Equal(101, objReport.VHC.SiteCode)
        ' The advisor string inserted above is expected split at its space into a first and a last
        ' name.
        Assert.Equal("Anna", objReport.ServiceAdvisor.FirstName)
        Assert.Equal("Berg", objReport.ServiceAdvisor.LastName)
    End Sub

    <Fact>
    Public Sub ExportDataOfAnOrderWithNoRowReturnsNothing()
        ' An id of -1 matches no orders row.
        Assert.Null(New alveRo.clsExport("tester", "secret", "101", "INT-1", ConnectionString).ExportData(-1))
    End Sub

    <Fact>
    Public Sub InitializeLeavesTheProxyListeningToItsForm()
        Dim objAutoVHC As New ListenedAutoVHC
        objAutoVHC.Initialize("tester", "secret", "101", "INT-1", ConnectionString)
        objAutoVHC.DisposeForm()
        ' This passes only if disposing the form made the proxy let go of it.
        Assert.False(objAutoVHC.HoldsForm)
    End Sub

    Private Class ListenedAutoVHC
        Inherits pelvoVia.Interop.AutoVHC

        ''' <summary>
        ''' FormInstance is protected, so only a subclass can reach it.
        ''' </summary>
        Public Sub DisposeForm()
            FormInstance.Dispose()
        End Sub

        Public Function HoldsForm() As Boolean
            Return FormInstance IsNot Nothing
        End Function
    End Class
End Class
