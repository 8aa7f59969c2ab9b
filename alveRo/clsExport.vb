Imports MySqlConnector

''' <summary>
''' Sends one order of the desktop program's database to the import service as a vehicle check.
''' </summary>
Public Class clsExport

    ''' <summary>
    ''' These five values stay unchanged for the life of the object and are read on every ExportData
    ''' call. The first four are copied into each request's Credential, and the last opens the
    ''' database.
    ''' </summary>
    Private mvarUserName As String
    Private mvarPassword As String
    Private mvarSiteCode As String
    Private mvarIntegrationID As String
    Private mvarSTRConnect As String

    ''' <summary>
    ''' Nothing is checked here, so a wrong value shows up only when ExportData opens the connection
    ''' or the service answers the credential.
    ''' </summary>
    Public Sub New(ByVal username As String, ByVal password As String, ByVal sitecode As String, ByVal integrationid As String, ByVal strConnect As String)
        mvarUserName = username
        mvarPassword = password
        mvarSiteCode = sitecode
        mvarIntegrationID = integrationid
        mvarSTRConnect = strConnect
    End Sub

    ''' <summary>
    ''' Returns the service's answer, or Nothing when the order has no row; nothing is sent then.
    ''' </summary>
    Public Function ExportData(ByVal IdOrder As Integer) As wsImportService.DataImportResponse
        Dim objVHC As New wsImportService.VHCTO

        ' A new connection is opened for each export. Its Using block closes it on the early
        ' Return Nothing and on any exception.
        Using cnn As New MySqlConnection(mvarSTRConnect)
            cnn.Open()
            Using cmd As New MySqlCommand("SELECT * FROM orders WHERE IdOrder = @IdOrder", cnn)
                ' The id travels as a parameter, so it is never spliced into the SQL text.
                cmd.Parameters.AddWithValue("@IdOrder", IdOrder)
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    ' Only the first row is read. If several rows share the IdOrder, the rest are
                    ' ignored.
                    If Not rdr.Read() Then Return Nothing

                    ' Each column is looked up by name, and a missing column throws before
                    ' anything is sent. A NULL column is DBNull, whose ToString gives an empty
                    ' string, so every property below is non-Nothing and appears in the request
                    ' XML. Date or number columns become text in the current thread culture.
                    objVHC.VHCDate = rdr("VHCDate").ToString
                    objVHC.Make = rdr("Make").ToString
                    objVHC.Model = rdr("Model").ToString
                    objVHC.VIN = rdr("VIN").ToString
                    objVHC.JobCardNumber = rdr("JobCardNumber").ToString
                    objVHC.RegistrationNumber = rdr("RegistrationNumber").ToString
                    objVHC.CustomerTitle = rdr("CustomerTitle").ToString
                    objVHC.CustomerFirstName = rdr("CustomerFirstName").ToString
                    objVHC.CustomerSurName = rdr("CustomerSurName").ToString
                    objVHC.CustomerEmail = rdr("CustomerEmail").ToString
                    objVHC.CustomerPostCode = rdr("CustomerPostCode").ToString
                    objVHC.CustomerTelephoneNumber = rdr("CustomerTelephoneNumber").ToString
                    objVHC.CustomerMobileNumber = rdr("CustomerMobileNumber").ToString
                    objVHC.CustomerUUID = rdr("CustomerUUID").ToString
                    objVHC.CustomerAddress1 = rdr("CustomerAddress1").ToString
                    objVHC.CustomerAddress2 = rdr("CustomerAddress2").ToString
                    objVHC.FirstRegistrationDate = rdr("FirstRegistrationDate").ToString
                    objVHC.NextMotDate = rdr("NextMotDate").ToString
                    objVHC.NextServiceDate = rdr("NextServiceDate").ToString
                    objVHC.ServiceAdvisor = rdr("ServiceAdvisor").ToString
                    objVHC.Workshop = rdr("Workshop").ToString
                    objVHC.WorkRequired = rdr("WorkRequired").ToString
                    objVHC.Mileage = rdr("Mileage").ToString
                    objVHC.DateIn = rdr("DateIn").ToString
                    objVHC.DateOut = rdr("DateOut").ToString
                    objVHC.TimeIn = rdr("TimeIn").ToString
                    objVHC.TimeOut = rdr("TimeOut").ToString
                End Using
            End Using
        End Using

        ' The reader and connection are already closed here, so no database resource is held
        ' during the web call. AuthKey is never set.
        objVHC.Credential = New wsImportService.Credential
        objVHC.Credential.Username = mvarUserName
        objVHC.Credential.Password = mvarPassword
        objVHC.Credential.SiteCode = mvarSiteCode
        objVHC.Credential.IntegrationID = mvarIntegrationID

        Dim objPolicy As New Configuration.TrustAllCertificatePolicy
        ' A new proxy is built per export and takes its address from settings. Any SoapException
        ' or WebException reaches the caller of ExportData unchanged.
        Dim objService As New wsImportService.ImportService
        Return objService.ImportData(objVHC)
    End Function
End Class
