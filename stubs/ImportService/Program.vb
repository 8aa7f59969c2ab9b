' Stand-in for the vehicle-check import web service, which cannot be had here. It answers the four
' SOAP 1.1 operations of alveRo's wsImportService proxy by their SOAPAction, keeps the checks it is
' sent in memory and reads what the technicians recorded from Recorded.xml beside it. The service
' namespace is the SOAPAction less the operation's name; the report types use it without the
' trailing slash.
Imports System.IO
Imports System.Net
Imports System.Xml

Module Program

    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>
    ''' The VHCTransferObject elements received; a check's id is its place in the list, from 1.
    ''' </summary>
    Private mvarChecks As New List(Of XElement)
    Private mvarRecorded As XElement

    Sub Main(ByVal args() As String)
        Dim strUrl As String = If(args.Length > 0, args(0), "http://localhost:8089/ImportService.asmx")
        mvarRecorded = XElement.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Recorded.xml"))
        Dim objListener As New HttpListener
        objListener.Prefixes.Add(strUrl.TrimEnd("/"c) & "/")
        objListener.Start()
        Console.WriteLine("Listening on " & strUrl)
        Do
            Dim ctx As HttpListenerContext = objListener.GetContext()
            Dim objBody As XElement
            Try
                Dim strAction As String = ctx.Request.Headers("SOAPAction").Trim(""""c)
                Dim strOperation As String = strAction.Substring(strAction.LastIndexOf("/"c) + 1)
                Dim ns As XNamespace = strAction.Substring(0, strAction.Length - strOperation.Length)
                Dim objRequest As XElement = XElement.Load(ctx.Request.InputStream).Element(Soap + "Body").Element(ns + strOperation)
                If objRequest Is Nothing Then Throw New ArgumentException("The body holds no " & strOperation & " element of " & ns.NamespaceName)
                Dim strLog As String = Nothing
                objBody = New XElement(ns + (strOperation & "Response"), New XElement(ns + (strOperation & "Result"), Answer(strOperation, objRequest, ns, strLog)))
                Console.WriteLine(strLog)
            Catch ex As Exception
                ctx.Response.StatusCode = 500
                objBody = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Client"), New XElement("faultstring", ex.Message))
                Console.WriteLine("Fault: " & ex.Message)
            End Try
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            Using objWriter As New StreamWriter(ctx.Response.OutputStream)
                Call New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", objBody)).Save(objWriter)
            End Using
        Loop
    End Sub

    Private Function Answer(ByVal strOperation As String, ByVal objRequest As XElement, ByVal ns As XNamespace, ByRef strLog As String) As XElement()
        Dim types As XNamespace = ns.NamespaceName.TrimEnd("/"c)
        Select Case strOperation
            Case "ImportData", "ClusterDataImporter"
                Dim objVHC As XElement = objRequest.Element(ns + "VHCTransferObject")
                Dim strJobCard As String = objVHC?.Element(ns + "JobCardNumber")?.Value
                Dim intNewId As Integer = 0
                If String.IsNullOrEmpty(objVHC?.Element(ns + "Credential")?.Element(ns + "Username")?.Value) Then
                    strLog = strOperation & " refused job card " & strJobCard & ": the request has no credential username"
                Else
                    mvarChecks.Add(objVHC)
                    intNewId = mvarChecks.Count
                    strLog = strOperation & " imported job card " & strJobCard & " as check " & intNewId
                End If
                Return {New XElement(ns + "NewId", intNewId), New XElement(ns + "Message", strLog)}

            Case "ReturnVHC", "ReturnVHCTotalSummary"
                Dim objVHCTO As XElement = objRequest.Element(ns + "VHCTO")
                Dim intId As Integer = CInt(If(objVHCTO?.Element(ns + "VHCID")?.Value, "0"))
                Dim strJobCard As String = objVHCTO?.Element(ns + "JobCardNumber")?.Value
                If intId = 0 AndAlso Not String.IsNullOrEmpty(strJobCard) Then
                    intId = mvarChecks.FindLastIndex(Function(c) c.Element(ns + "JobCardNumber")?.Value = strJobCard) + 1
                End If
                If intId < 1 OrElse intId > mvarChecks.Count Then
                    strLog = strOperation & ": no check has VHCID " & intId & " or job card " & strJobCard
                    Return {New XElement(ns + "Success", If(strOperation = "ReturnVHC", 0, False)), New XElement(ns + "Message", strLog)}
                End If
                Dim objCheck As XElement = mvarChecks(intId - 1)
                strJobCard = objCheck.Element(ns + "JobCardNumber")?.Value
                strLog = strOperation & " found check " & intId & " of job card " & strJobCard
                Dim objRecorded As XElement = If(mvarRecorded.Elements("Check").FirstOrDefault(Function(c) c.@JobCardNo = strJobCard), New XElement("Check"))
                Dim objItems As IEnumerable(Of XElement) = objRecorded.Elements("VHCitem")

                If strOperation = "ReturnVHCTotalSummary" Then
                    Dim Total = Function(intStatus As Integer, strField As String, blnSoldOnly As Boolean) _
                        objItems.Where(Function(i) CInt(i.<ItemStatus>.Value) = intStatus AndAlso (Not blnSoldOnly OrElse XmlConvert.ToBoolean(i.<Authorised>.Value))) _
                                .Sum(Function(i) XmlConvert.ToDecimal(i.Element(strField).Value))
                    Return {New XElement(ns + "Success", True),
                            New XElement(ns + "TimeStamp", DateTime.Now.ToString("s")),
                            New XElement(ns + "Summary",
                                New XElement(ns + "RedIdentified", Total(1, "IdentifiedTotal", False)),
                                New XElement(ns + "RedSold", Total(1, "AuthorisedTotal", True)),
                                New XElement(ns + "AmberIdentified", Total(2, "IdentifiedTotal", False)),
                                New XElement(ns + "AmberSold", Total(2, "AuthorisedTotal", True)))}
                End If

                Dim strSiteCode As String = objCheck.Element(ns + "Credential")?.Element(ns + "SiteCode")?.Value
                Dim strAdvisor() As String = If(objCheck.Element(ns + "ServiceAdvisor")?.Value, "").Split(New Char() {" "c}, 2)
                Return {New XElement(ns + "ServiceAdvisor", New XElement(types + "FirstName", strAdvisor(0)), New XElement(types + "LastName", If(strAdvisor.Length > 1, strAdvisor(1), ""))),
                        objRecorded.Elements("Technician").Select(Function(t) New XElement(ns + "Technician", Qualify(t, types))).FirstOrDefault(),
                        New XElement(ns + "VHC",
                            New XElement(types + "VHCID", intId),
                            New XElement(types + "VHCDate", objCheck.Element(ns + "VHCDate")?.Value),
                            New XElement(types + "JobCardNo", strJobCard),
                            If(strSiteCode Is Nothing, Nothing, New XElement(types + "SiteCode", strSiteCode))),
                        New XElement(ns + "VHCItemCollection", objItems.Select(Function(i) New XElement(types + "VHCitem", Qualify(i, types), New XElement(types + "VHCID", intId)))),
                        New XElement(ns + "ItemTypeCollection", objRecorded.Elements("ItemType").Select(Function(t) New XElement(types + "ItemType", Qualify(t, types)))),
                        New XElement(ns + "Success", 1)}
        End Select
        Throw New ArgumentException("Unknown SOAPAction operation " & strOperation)
    End Function

    ''' <summary>
    ''' Copies the child elements of a recorded entry into the given namespace.
    ''' </summary>
    Private Function Qualify(ByVal objEntry As XElement, ByVal ns As XNamespace) As IEnumerable(Of XElement)
        Return objEntry.Elements().Select(Function(e) New XElement(ns + e.Name.LocalName, e.Value))
    End Function
End Module
