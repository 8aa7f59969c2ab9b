Imports System.Net
Imports System.Net.Security
Imports System.Threading

''' <summary>
''' Calls the proxy against the ImportService stand-in; JC-2001 is a job card that its Recorded.xml
''' holds items for.
''' </summary>
Public Class ImportServiceTests

    ''' <summary>
    ''' Builds a check with a fixed date, advisor and credential, so tests tell their calls apart
    ''' only by job card; the string site code "101" is expected back as the integer 101 in
    ''' ReturnVHC.
    ''' </summary>
    Private Function NewCheck(ByVal strJobCard As String) As VHCTO
        Return New VHCTO With {.VHCDate = "2026-12-15", .JobCardNumber = strJobCard, .ServiceAdvisor = "Anna Berg",
            .Credential = New Credential With {.Username = "tester", .Password = "secret", .SiteCode = "101", .IntegrationID = "INT-1"}}
    End Function

    <Fact>
    Public Sub BothImportOperationsAnswerWithTheNewIdAndMessage()
        ' Each operation must return a positive id and a message naming both the operation and the
        ' job card it was given.
        Dim objResponse As DataImportResponse = New ImportService().ImportData(NewCheck("JC-1001"))
        Assert.True(objResponse.NewId > 0)
        Assert.Contains("ImportData", objResponse.Message)
        Assert.Contains("JC-1001", objResponse.Message)

        objResponse = New ImportService().ClusterDataImporter(NewCheck("JC-1002"))
        Assert.True(objResponse.NewId > 0)
        Assert.Contains("ClusterDataImporter", objResponse.Message)
        Assert.Contains("JC-1002", objResponse.Message)
    End Sub

    <Fact>
    Public Sub ReturnVHCReadsBackTheCheckWithItsRecordedItems()
        ' ReturnVHC looks the check up by the id that ImportData returns, so the import has to run
        ' first.
        Dim intId As Integer = New ImportService().ImportData(NewCheck("JC-2001")).NewId
        Dim objReport As ReturnVHCResponse = New ImportService().ReturnVHC(New ReturnVHCTO With {.VHCID = intId})

        Assert.Equal(1, objReport.Success)
        Assert.Equal(intId, objReport.VHC.VHCID)
        Assert.Equal("2026-12-15", objReport.VHC.VHCDate)
        Assert.Equal("JC-2001", objReport.VHC.JobCardNo)
        Assert.Equal(101, objReport.VHC.SiteCode)
        Assert.Equal("Tom Baker", objReport.Technician.FirstName & " " & objReport.Technician.LastName)
        ' Each item is flattened to "id:type:status:authorised:identified:authorised total",
        ' joined with ";", so one assert checks the order and the values of all four items.
        Assert.Equal("1:1:1:True:180.50:150.25;2:2:1:False:95:95;3:3:2:True:24.99:20;4:1:3:True:10:10",
            String.Join(";", objReport.VHCItemCollection.Select(Function(i) String.Join(":", i.VHCItemID, i.ItemTypeId, i.ItemStatus, i.Authorised, i.IdentifiedTotal, i.AuthorisedTotal))))
        Dim objItem As VHCItem = objReport.VHCItemCollection(0)
        Assert.Equal(intId, objItem.VHCID)
        Assert.Equal("Front brake pads worn to 2 mm", objItem.Comments)
        Assert.Equal("2027-01-15", objItem.FollowUpDate)
        Assert.True(objItem.Vatable)
        Assert.Equal(20D, objItem.VATRate)
        Assert.Equal(30.25D, objItem.Discount)
        Assert.True(objReport.VHCItemCollection(2).PreIdentified AndAlso objReport.VHCItemCollection(2).Warranty)
        Assert.Equal({"Brakes", "Tyres", "Wipers"}, objReport.ItemTypeCollection.Select(Function(t) t.ItemDescription))
    End Sub

    <Fact>
    Public Sub ReturnVHCTotalSummarySumsTheItemsByStatus()
        ' The response is discarded; the import only has to exist before the summary is looked up
        ' by job card.
        Call New ImportService().ImportData(NewCheck("JC-2001"))
        Dim objResponse As VHCTotalSummaryResponse = New ImportService().ReturnVHCTotalSummary(New ReturnVHCTO With {.JobCardNumber = "JC-2001"})

        Assert.True(objResponse.Success)
        ' The expected totals follow from the items: status 1 is identified 180.50 + 95 = 275.50,
        ' but only the authorised item counts as sold (150.25); status 2 gives 24.99 and 20, and
        ' the status 3 item is in neither total.
        Assert.Equal(275.5D, objResponse.Summary.RedIdentified)
        Assert.Equal(150.25D, objResponse.Summary.RedSold)
        Assert.Equal(24.99D, objResponse.Summary.AmberIdentified)
        Assert.Equal(20D, objResponse.Summary.AmberSold)
    End Sub

    <Fact>
    Public Sub ImportDataAsyncRaisesCompletedWithTheResult()
        Dim objService As New ImportService
        Dim objResult As DataImportResponse = Nothing
        Dim objDone As New ManualResetEventSlim
        ' The handler stores the result before signalling, so the main thread reads it only after
        ' Wait returns.
        AddHandler objService.ImportDataCompleted, Sub(sender, e)
                                                       objResult = e.Result
                                                       objDone.Set()
                                                   End Sub
        objService.ImportDataAsync(NewCheck("JC-3001"))

        ' Wait returns False after 30 seconds, so a missing Completed event fails the test instead
        ' of hanging it.
        Assert.True(objDone.Wait(30000))
        Assert.True(objResult.NewId > 0)
        Assert.Contains("JC-3001", objResult.Message)
    End Sub

    <Fact>
    Public Sub TrustAllCertificatePolicyAcceptsOnlyACertificateWithoutErrors()
        ' The asserts read the global ServicePointManager callback, so they rely on this
        ' constructor installing it; only the SslPolicyErrors argument decides, as sender,
        ' certificate and chain are Nothing.
        Dim objPolicy As New alveRo.Configuration.TrustAllCertificatePolicy
        Assert.True(ServicePointManager.ServerCertificateValidationCallback(Nothing, Nothing, Nothing, SslPolicyErrors.None))
        Assert.False(ServicePointManager.ServerCertificateValidationCallback(Nothing, Nothing, Nothing, SslPolicyErrors.RemoteCertificateNameMismatch))
    End Sub
End Class
