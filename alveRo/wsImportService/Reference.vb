Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsImportService
    
    ''' <summary>
    ''' Client proxy for the import service's four operations. Each operation has a blocking method
    ''' that returns the reply and two Async overloads that report through a Completed event. The
    ''' blocking path never touches the delegate fields or the events. The binding name and
    ''' namespace tie the class to the service description, and Invoke reads each method's SOAP
    ''' attribute to build the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ImportServiceSoap", [Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Public Class ImportService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion delegate is made on the first Async call of its operation and then
        ''' reused for every later call on this instance.
        ''' </summary>
        Private ImportDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ClusterDataImporterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReturnVHCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReturnVHCTotalSummaryOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is False only while UseDefaultCredentials still holds the value chosen
        ''' automatically for a localhost URL. The Url setter reads it to decide whether it may undo
        ''' that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The address comes from application settings. A value that is not an absolute URI
            ' makes the Uri constructor throw during the check below, so the client cannot be
            ' built at all.
            Me.Url = My.MySettings.Default.MiteVexTestApp_wsImportService_ImportService
            ' A localhost address on port 1024 or above gets the current Windows credentials by
            ' default. That choice stays reversible until the caller sets credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The order of these two lines matters. The shadowing UseDefaultCredentials setter
                ' also raises the explicit flag, so the flag is cleared afterwards. In the reverse
                ' order the flag would end True, and the Url setter could never withdraw the
                ' automatic choice.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other address counts as explicitly set. Later Url changes then never alter
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base property so credential handling follows the URL. Code that holds the
        ''' client as a SoapHttpClientProtocol calls the base Url directly and skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are withdrawn only when all three conditions hold: the old
                ' address is local, the choice was automatic, and the new address is not local.
                ' For example, moving from localhost port 8080 to another host, or to localhost
                ' port 80 (below 1024), turns them off. Moving between localhost ports 8080 and
                ' 9090 leaves them on. No branch here turns them back on. When the first two
                ' conditions hold, the new value is parsed before it is stored, so a malformed one
                ' throws and Url keeps its old value.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property, not the shadowing one, so the explicit flag stays
                    ' False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads MyBase.Url before this assignment, so it compares the old
                ' address with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here, even of the current value, stops the Url setter from changing
        ''' credentials afterwards. Like Url, this logic is skipped when the property is set through
        ''' a base-type reference.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Returns the base value, which the constructor may have set automatically for a
                ' local address.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' For example, a caller who sets True after construction on a local address keeps
                ' True after moving Url to a remote host, because the flag is now raised.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per ImportDataAsync call that has a handler attached, whether the call
        ''' succeeded, failed or was cancelled. The blocking ImportData never raises it.
        ''' </summary>
        Public Event ImportDataCompleted As ImportDataCompletedEventHandler
        
        ''' <summary>
        ''' Independent of ImportDataCompleted, so a handler on one never sees the other's results.
        ''' </summary>
        Public Event ClusterDataImporterCompleted As ClusterDataImporterCompletedEventHandler
        
        ''' <summary>
        ''' Raised for ReturnVHCAsync. Its arguments expose a ReturnVHCResponse.
        ''' </summary>
        Public Event ReturnVHCCompleted As ReturnVHCCompletedEventHandler
        
        ''' <summary>
        ''' Raised for ReturnVHCTotalSummaryAsync. Its arguments expose a VHCTotalSummaryResponse.
        ''' </summary>
        Public Event ReturnVHCTotalSummaryCompleted As ReturnVHCTotalSummaryCompletedEventHandler
        
        ''' <summary>
        ''' Sends one check record and blocks until the reply arrives. SOAP faults surface as
        ''' SoapException and transport failures as WebException. With the wrapped style the
        ''' parameter name becomes the XML element name, so renaming VHCTransferObject changes the
        ''' request the server sees.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.wsautovhc.co.uk/ImportData", RequestNamespace:="http://www.wsautovhc.co.uk/", ResponseNamespace:="http://www.wsautovhc.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportData(ByVal VHCTransferObject As VHCTO) As DataImportResponse
            ' The first argument must equal this method's name. Invoke uses it to find the method
            ' and read its SOAP attribute.
            Dim results() As Object = Me.Invoke("ImportData", New Object() {VHCTransferObject})
            ' Invoke returns the reply's values as an object array whose first slot holds the
            ' method's return value. If the reply lacks the result element, the slot is Nothing
            ' and so is the response. ExportData returns that value as is, so a Nothing from
            ' ExportData can mean either a missing order row or an empty reply.
            Return CType(results(0),DataImportResponse)
        End Function
        
        ''' <summary>
        ''' Passes no user state, so the call is not tied to any object the caller holds.
        ''' </summary>
        Public Overloads Sub ImportDataAsync(ByVal VHCTransferObject As VHCTO)
            Me.ImportDataAsync(VHCTransferObject, Nothing)
        End Sub
        
        ''' <summary>
        ''' A non-null userState identifies this call to CancelAsync and in the Completed event. Two
        ''' pending calls must not share the same one.
        ''' </summary>
        Public Overloads Sub ImportDataAsync(ByVal VHCTransferObject As VHCTO, ByVal userState As Object)
            If (Me.ImportDataOperationCompleted Is Nothing) Then
                Me.ImportDataOperationCompleted = AddressOf Me.OnImportDataOperationCompleted
            End If
            ' Returns immediately. The callback is posted through the SynchronizationContext
            ' current at this call, so in a UI application the Completed event runs on the UI
            ' thread.
            Me.InvokeAsync("ImportData", New Object() {VHCTransferObject}, Me.ImportDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnImportDataOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome is dropped, including any error. Subscribe
            ' before calling the Async method.
            If (Not (Me.ImportDataCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes an InvokeCompletedEventArgs as the callback argument, so this
                ' cast holds. Results, Error, Cancelled and UserState are copied unchanged into
                ' the typed arguments, whose Result getter checks them before reading slot 0.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ImportDataCompleted(Me, New ImportDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same VHCTO and returns the same response type as ImportData. It is sent under
        ''' its own SOAP action, so the server handles it as a separate operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.wsautovhc.co.uk/ClusterDataImporter", RequestNamespace:="http://www.wsautovhc.co.uk/", ResponseNamespace:="http://www.wsautovhc.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClusterDataImporter(ByVal VHCTransferObject As VHCTO) As DataImportResponse
            ' The name passed to Invoke must be this method's own name. Passing "ImportData" here
            ' would send the request under ImportData's action and metadata.
            Dim results() As Object = Me.Invoke("ClusterDataImporter", New Object() {VHCTransferObject})
            Return CType(results(0),DataImportResponse)
        End Function
        
        Public Overloads Sub ClusterDataImporterAsync(ByVal VHCTransferObject As VHCTO)
            Me.ClusterDataImporterAsync(VHCTransferObject, Nothing)
        End Sub
        
        Public Overloads Sub ClusterDataImporterAsync(ByVal VHCTransferObject As VHCTO, ByVal userState As Object)
            If (Me.ClusterDataImporterOperationCompleted Is Nothing) Then
                Me.ClusterDataImporterOperationCompleted = AddressOf Me.OnClusterDataImporterOperationCompleted
            End If
            ' This path has its own delegate field and its own event. An ImportDataAsync call and
            ' a ClusterDataImporterAsync call in flight at once therefore complete through
            ' different handlers.
            Me.InvokeAsync("ClusterDataImporter", New Object() {VHCTransferObject}, Me.ClusterDataImporterOperationCompleted, userState)
        End Sub
        
        Private Sub OnClusterDataImporterOperationCompleted(ByVal arg As Object)
            ' ClusterDataImporterCompletedEvent is the hidden delegate field VB declares for the
            ' event. It is Nothing until a handler is added with AddHandler or Handles, and again
            ' once the last handler is removed.
            If (Not (Me.ClusterDataImporterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments keep the whole Results array, but their Result getter reads
                ' only slot 0.
                RaiseEvent ClusterDataImporterCompleted(Me, New ClusterDataImporterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a finished check with its items. The parameter name VHCTO becomes the request
        ''' element name, so it must not be renamed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.wsautovhc.co.uk/ReturnVHC", RequestNamespace:="http://www.wsautovhc.co.uk/", ResponseNamespace:="http://www.wsautovhc.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnVHC(ByVal VHCTO As ReturnVHCTO) As ReturnVHCResponse
            ' In this method and in every other method whose parameter is named VHCTO, that name
            ' refers to the parameter, a ReturnVHCTO, and not to the VHCTO class. To use that
            ' class inside these methods, qualify it with the namespace.
            Dim results() As Object = Me.Invoke("ReturnVHC", New Object() {VHCTO})
            ' A reply missing its result element gives Nothing here, so check for Nothing before
            ' reading Success or the collections.
            Return CType(results(0),ReturnVHCResponse)
        End Function
        
        ''' <summary>
        ''' Sends no user state, like the other single-argument Async overloads.
        ''' </summary>
        Public Overloads Sub ReturnVHCAsync(ByVal VHCTO As ReturnVHCTO)
            Me.ReturnVHCAsync(VHCTO, Nothing)
        End Sub
        
        Public Overloads Sub ReturnVHCAsync(ByVal VHCTO As ReturnVHCTO, ByVal userState As Object)
            If (Me.ReturnVHCOperationCompleted Is Nothing) Then
                Me.ReturnVHCOperationCompleted = AddressOf Me.OnReturnVHCOperationCompleted
            End If
            Me.InvokeAsync("ReturnVHC", New Object() {VHCTO}, Me.ReturnVHCOperationCompleted, userState)
        End Sub
        
        Private Sub OnReturnVHCOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReturnVHCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReturnVHCCompleted(Me, New ReturnVHCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the red and amber totals. The reply's Success is a Boolean here, unlike the
        ''' Integer used by ReturnVHC.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.wsautovhc.co.uk/ReturnVHCTotalSummary", RequestNamespace:="http://www.wsautovhc.co.uk/", ResponseNamespace:="http://www.wsautovhc.co.uk/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnVHCTotalSummary(ByVal VHCTO As ReturnVHCTO) As VHCTotalSummaryResponse
            ' Uses the same ReturnVHCTO request shape as ReturnVHC, so one filled request object
            ' can serve both calls. Only the action and the reply type differ.
            Dim results() As Object = Me.Invoke("ReturnVHCTotalSummary", New Object() {VHCTO})
            Return CType(results(0),VHCTotalSummaryResponse)
        End Function
        
        Public Overloads Sub ReturnVHCTotalSummaryAsync(ByVal VHCTO As ReturnVHCTO)
            Me.ReturnVHCTotalSummaryAsync(VHCTO, Nothing)
        End Sub
        
        Public Overloads Sub ReturnVHCTotalSummaryAsync(ByVal VHCTO As ReturnVHCTO, ByVal userState As Object)
            If (Me.ReturnVHCTotalSummaryOperationCompleted Is Nothing) Then
                Me.ReturnVHCTotalSummaryOperationCompleted = AddressOf Me.OnReturnVHCTotalSummaryOperationCompleted
            End If
            Me.InvokeAsync("ReturnVHCTotalSummary", New Object() {VHCTO}, Me.ReturnVHCTotalSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnReturnVHCTotalSummaryOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReturnVHCTotalSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReturnVHCTotalSummaryCompleted(Me, New ReturnVHCTotalSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancelling a pending call makes its Completed event fire with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This member Shadows the base method rather than overriding it, so a call through a
            ' SoapHttpClientProtocol reference reaches the base method directly. Both forward the
            ' same userState, so the effect is the same.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Examples: localhost on port 8080 gives True. A localhost address with no port gives
        ''' False, because the Uri takes the scheme default (80 for http, 443 for https), which is
        ''' below 1024. A loopback IP written as digits gives False even on port 8080, because only
        ''' the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty count as not local. With such a settings value, the
            ' constructor takes its Else branch and marks credentials as explicitly set.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed value throws UriFormatException here rather than returning
            ' False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host is compared as text, ignoring case, so LOCALHOST matches too, and no name
            ' resolution takes place. The port test is inclusive: 1024 counts as local, 1023 does
            ' not.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Request body for ImportData and ClusterDataImporter. Dates, times and mileage are plain
    ''' strings, so nothing on this side checks their format. Properties left as Nothing are omitted
    ''' from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Public Class VHCTO
        
        ''' <summary>
        ''' Each property serializes as an element of the same name in the service namespace, so
        ''' renaming a property changes the request the server receives.
        ''' </summary>
        Private vHCDateField As String
        
        Private makeField As String
        
        Private modelField As String
        
        Private vINField As String
        
        Private jobCardNumberField As String
        
        Private registrationNumberField As String
        
        Private customerTitleField As String
        
        Private customerFirstNameField As String
        
        Private customerSurNameField As String
        
        Private customerEmailField As String
        
        Private customerPostCodeField As String
        
        Private customerTelephoneNumberField As String
        
        Private customerMobileNumberField As String
        
        Private customerUUIDField As String
        
        Private customerAddress1Field As String
        
        Private customerAddress2Field As String
        
        Private firstRegistrationDateField As String
        
        Private nextMotDateField As String
        
        Private nextServiceDateField As String
        
        Private serviceAdvisorField As String
        
        Private workshopField As String
        
        Private workRequiredField As String
        
        Private mileageField As String
        
        Private dateInField As String
        
        Private dateOutField As String
        
        Private timeInField As String
        
        Private timeOutField As String
        
        ''' <summary>
        ''' The credential travels inside each request body, not as HTTP authentication, so
        ''' UseDefaultCredentials does not supply it.
        ''' </summary>
        Private credentialField As Credential
        
        ''' <summary>
        ''' ExportData fills this and the other text properties from the orders column of the same
        ''' name. A new property added here is sent with a value only if ExportData also reads it
        ''' from a column.
        ''' </summary>
        Public Property VHCDate() As String
            Get
                Return Me.vHCDateField
            End Get
            Set
                Me.vHCDateField = value
            End Set
        End Property
        
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
            End Set
        End Property
        
        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set
                Me.modelField = value
            End Set
        End Property
        
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
            End Set
        End Property
        
        Public Property JobCardNumber() As String
            Get
                Return Me.jobCardNumberField
            End Get
            Set
                Me.jobCardNumberField = value
            End Set
        End Property
        
        Public Property RegistrationNumber() As String
            Get
                Return Me.registrationNumberField
            End Get
            Set
                Me.registrationNumberField = value
            End Set
        End Property
        
        Public Property CustomerTitle() As String
            Get
                Return Me.customerTitleField
            End Get
            Set
                Me.customerTitleField = value
            End Set
        End Property
        
        Public Property CustomerFirstName() As String
            Get
                Return Me.customerFirstNameField
            End Get
            Set
                Me.customerFirstNameField = value
            End Set
        End Property
        
        Public Property CustomerSurName() As String
            Get
                Return Me.customerSurNameField
            End Get
            Set
                Me.customerSurNameField = value
            End Set
        End Property
        
        Public Property CustomerEmail() As String
            Get
                Return Me.customerEmailField
            End Get
            Set
                Me.customerEmailField = value
            End Set
        End Property
        
        Public Property CustomerPostCode() As String
            Get
                Return Me.customerPostCodeField
            End Get
            Set
                Me.customerPostCodeField = value
            End Set
        End Property
        
        Public Property CustomerTelephoneNumber() As String
            Get
                Return Me.customerTelephoneNumberField
            End Get
            Set
                Me.customerTelephoneNumberField = value
            End Set
        End Property
        
        Public Property CustomerMobileNumber() As String
            Get
                Return Me.customerMobileNumberField
            End Get
            Set
                Me.customerMobileNumberField = value
            End Set
        End Property
        
        Public Property CustomerUUID() As String
            Get
                Return Me.customerUUIDField
            End Get
            Set
                Me.customerUUIDField = value
            End Set
        End Property
        
        Public Property CustomerAddress1() As String
            Get
                Return Me.customerAddress1Field
            End Get
            Set
                Me.customerAddress1Field = value
            End Set
        End Property
        
        Public Property CustomerAddress2() As String
            Get
                Return Me.customerAddress2Field
            End Get
            Set
                Me.customerAddress2Field = value
            End Set
        End Property
        
        Public Property FirstRegistrationDate() As String
            Get
                Return Me.firstRegistrationDateField
            End Get
            Set
                Me.firstRegistrationDateField = value
            End Set
        End Property
        
        Public Property NextMotDate() As String
            Get
                Return Me.nextMotDateField
            End Get
            Set
                Me.nextMotDateField = value
            End Set
        End Property
        
        Public Property NextServiceDate() As String
            Get
                Return Me.nextServiceDateField
            End Get
            Set
                Me.nextServiceDateField = value
            End Set
        End Property
        
        Public Property ServiceAdvisor() As String
            Get
                Return Me.serviceAdvisorField
            End Get
            Set
                Me.serviceAdvisorField = value
            End Set
        End Property
        
        Public Property Workshop() As String
            Get
                Return Me.workshopField
            End Get
            Set
                Me.workshopField = value
            End Set
        End Property
        
        Public Property WorkRequired() As String
            Get
                Return Me.workRequiredField
            End Get
            Set
                Me.workRequiredField = value
            End Set
        End Property
        
        Public Property Mileage() As String
            Get
                Return Me.mileageField
            End Get
            Set
                Me.mileageField = value
            End Set
        End Property
        
        Public Property DateIn() As String
            Get
                Return Me.dateInField
            End Get
            Set
                Me.dateInField = value
            End Set
        End Property
        
        Public Property DateOut() As String
            Get
                Return Me.dateOutField
            End Get
            Set
                Me.dateOutField = value
            End Set
        End Property
        
        Public Property TimeIn() As String
            Get
                Return Me.timeInField
            End Get
            Set
                Me.timeInField = value
            End Set
        End Property
        
        Public Property TimeOut() As String
            Get
                Return Me.timeOutField
            End Get
            Set
                Me.timeOutField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ExportData assigns a fresh Credential on each export after reading the row. A VHCTO sent
        ''' with this left Nothing carries no credential element at all.
        ''' </summary>
        Public Property Credential() As Credential
            Get
                Return Me.credentialField
            End Get
            Set
                Me.credentialField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carried inside VHCTO and ReturnVHCTO request bodies. ExportData fills Username, Password,
    ''' SiteCode and IntegrationID from the values given to clsExport's constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Public Class Credential
        
        Private usernameField As String
        
        Private passwordField As String
        
        Private siteCodeField As String
        
        Private authKeyField As String
        
        Private integrationIDField As String
        
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as text here, while VHCReport.SiteCode comes back as an Integer. Converting between
        ''' the two is up to the caller.
        ''' </summary>
        Public Property SiteCode() As String
            Get
                Return Me.siteCodeField
            End Get
            Set
                Me.siteCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No shown code sets this, so in requests built by ExportData it stays Nothing and its
        ''' element is omitted.
        ''' </summary>
        Public Property AuthKey() As String
            Get
                Return Me.authKeyField
            End Get
            Set
                Me.authKeyField = value
            End Set
        End Property
        
        Public Property IntegrationID() As String
            Get
                Return Me.integrationIDField
            End Get
            Set
                Me.integrationIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An element missing from the reply leaves its total at 0, so an absent value cannot be told
    ''' apart from a real zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Public Class VHCTotalSummary
        
        ''' <summary>
        ''' The four totals are Decimal, so they stay exact. Each element must hold a plain XML
        ''' decimal number, and text that does not parse fails the whole ReturnVHCTotalSummary
        ''' reply.
        ''' </summary>
        Private redIdentifiedField As Decimal
        
        Private redSoldField As Decimal
        
        Private amberIdentifiedField As Decimal
        
        Private amberSoldField As Decimal
        
        Public Property RedIdentified() As Decimal
            Get
                Return Me.redIdentifiedField
            End Get
            Set
                Me.redIdentifiedField = value
            End Set
        End Property
        
        Public Property RedSold() As Decimal
            Get
                Return Me.redSoldField
            End Get
            Set
                Me.redSoldField = value
            End Set
        End Property
        
        Public Property AmberIdentified() As Decimal
            Get
                Return Me.amberIdentifiedField
            End Get
            Set
                Me.amberIdentifiedField = value
            End Set
        End Property
        
        Public Property AmberSold() As Decimal
            Get
                Return Me.amberSoldField
            End Get
            Set
                Me.amberSoldField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Summary is Nothing when the reply has no Summary element. Check it as well as Success before
    ''' reading the totals.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Public Class VHCTotalSummaryResponse
        
        ''' <summary>
        ''' A reply without a Success element leaves this False, which reads the same as a reported
        ''' failure.
        ''' </summary>
        Private successField As Boolean
        
        ''' <summary>
        ''' Kept as text. Nothing on this side parses or checks it.
        ''' </summary>
        Private timeStampField As String
        
        Private summaryField As VHCTotalSummary
        
        Private messageField As String
        
        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property TimeStamp() As String
            Get
                Return Me.timeStampField
            End Get
            Set
                Me.timeStampField = value
            End Set
        End Property
        
        Public Property Summary() As VHCTotalSummary
            Get
                Return Me.summaryField
            End Get
            Set
                Me.summaryField = value
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This type and the ones after it use the namespace without a trailing slash. XML namespaces
    ''' match as exact strings, so the two must stay distinct as written. Otherwise the elements are
    ''' ignored and the objects come back empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk")>  _
    Public Class ItemType
        
        ''' <summary>
        ''' ItemtypeID differs in case from VHCItem.ItemTypeId. Element names match
        ''' case-sensitively, so each property must keep its own spelling to be filled.
        ''' </summary>
        Private itemtypeIDField As Integer
        
        Private itemDescriptionField As String
        
        Public Property ItemtypeID() As Integer
            Get
                Return Me.itemtypeIDField
            End Get
            Set
                Me.itemtypeIDField = value
            End Set
        End Property
        
        Public Property ItemDescription() As String
            Get
                Return Me.itemDescriptionField
            End Get
            Set
                Me.itemDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean fields must arrive as true, false, 1 or 0. Any other value makes deserialization of
    ''' the whole ReturnVHC reply fail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk")>  _
    Public Class VHCItem
        
        ''' <summary>
        ''' The numeric fields are value types, so an element missing from the reply leaves them at
        ''' 0, which cannot be told apart from a real 0.
        ''' </summary>
        Private vHCItemIDField As Integer
        
        Private vHCIDField As Integer
        
        Private itemTypeIdField As Integer
        
        ''' <summary>
        ''' A plain Integer. The shown code gives no meaning to particular values.
        ''' </summary>
        Private itemStatusField As Integer
        
        Private commentsField As String
        
        ''' <summary>
        ''' Authorised, Vatable, PreIdentified and Warranty read as False when their element is
        ''' absent, the same as an explicit false.
        ''' </summary>
        Private authorisedField As Boolean
        
        ''' <summary>
        ''' Text, not a date, so an empty or oddly formatted value deserializes without error.
        ''' </summary>
        Private followUpDateField As String
        
        Private vatableField As Boolean
        
        ''' <summary>
        ''' No shown code combines VATRate, Discount and the totals, so how they relate is set by
        ''' the server.
        ''' </summary>
        Private vATRateField As Decimal
        
        Private identifiedTotalField As Decimal
        
        Private authorisedTotalField As Decimal
        
        Private discountField As Decimal
        
        Private preIdentifiedField As Boolean
        
        Private warrantyField As Boolean
        
        Public Property VHCItemID() As Integer
            Get
                Return Me.vHCItemIDField
            End Get
            Set
                Me.vHCItemIDField = value
            End Set
        End Property
        
        Public Property VHCID() As Integer
            Get
                Return Me.vHCIDField
            End Get
            Set
                Me.vHCIDField = value
            End Set
        End Property
        
        Public Property ItemTypeId() As Integer
            Get
                Return Me.itemTypeIdField
            End Get
            Set
                Me.itemTypeIdField = value
            End Set
        End Property
        
        Public Property ItemStatus() As Integer
            Get
                Return Me.itemStatusField
            End Get
            Set
                Me.itemStatusField = value
            End Set
        End Property
        
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        Public Property Authorised() As Boolean
            Get
                Return Me.authorisedField
            End Get
            Set
                Me.authorisedField = value
            End Set
        End Property
        
        Public Property FollowUpDate() As String
            Get
                Return Me.followUpDateField
            End Get
            Set
                Me.followUpDateField = value
            End Set
        End Property
        
        Public Property Vatable() As Boolean
            Get
                Return Me.vatableField
            End Get
            Set
                Me.vatableField = value
            End Set
        End Property
        
        Public Property VATRate() As Decimal
            Get
                Return Me.vATRateField
            End Get
            Set
                Me.vATRateField = value
            End Set
        End Property
        
        Public Property IdentifiedTotal() As Decimal
            Get
                Return Me.identifiedTotalField
            End Get
            Set
                Me.identifiedTotalField = value
            End Set
        End Property
        
        Public Property AuthorisedTotal() As Decimal
            Get
                Return Me.authorisedTotalField
            End Get
            Set
                Me.authorisedTotalField = value
            End Set
        End Property
        
        Public Property Discount() As Decimal
            Get
                Return Me.discountField
            End Get
            Set
                Me.discountField = value
            End Set
        End Property
        
        Public Property PreIdentified() As Boolean
            Get
                Return Me.preIdentifiedField
            End Get
            Set
                Me.preIdentifiedField = value
            End Set
        End Property
        
        Public Property Warranty() As Boolean
            Get
                Return Me.warrantyField
            End Get
            Set
                Me.warrantyField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk")>  _
    Public Class VHCReport
        
        ''' <summary>
        ''' VHCID here and on each VHCItem are separate values in the reply. Nothing on this side
        ''' checks that they agree.
        ''' </summary>
        Private vHCIDField As Integer
        
        ''' <summary>
        ''' The date arrives as text and is not parsed here.
        ''' </summary>
        Private vHCDateField As String
        
        ''' <summary>
        ''' Named JobCardNo here but JobCardNumber in VHCTO and ReturnVHCTO. Element names are
        ''' matched exactly, so each spelling must stay as written.
        ''' </summary>
        Private jobCardNoField As String
        
        Private siteCodeField As Integer
        
        Public Property VHCID() As Integer
            Get
                Return Me.vHCIDField
            End Get
            Set
                Me.vHCIDField = value
            End Set
        End Property
        
        Public Property VHCDate() As String
            Get
                Return Me.vHCDateField
            End Get
            Set
                Me.vHCDateField = value
            End Set
        End Property
        
        Public Property JobCardNo() As String
            Get
                Return Me.jobCardNoField
            End Get
            Set
                Me.jobCardNoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The reply must carry a numeric SiteCode. A non-integer value fails the whole ReturnVHC
        ''' call.
        ''' </summary>
        Public Property SiteCode() As Integer
            Get
                Return Me.siteCodeField
            End Get
            Set
                Me.siteCodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same two properties as ServiceAdvisor but is a separate type, so a value of one
    ''' cannot be assigned to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk")>  _
    Public Class Technician
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The reply gives the advisor as a first and last name, while VHCTO sends ServiceAdvisor as
    ''' one string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk")>  _
    Public Class ServiceAdvisor
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to ReturnVHC. Each reference-typed member is Nothing when its element is absent, and
    ''' Success is 0 then, so check each before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Public Class ReturnVHCResponse
        
        Private serviceAdvisorField As ServiceAdvisor
        
        Private technicianField As Technician
        
        ''' <summary>
        ''' Header of the returned check. It is Nothing when the reply carries no VHC element.
        ''' </summary>
        Private vHCField As VHCReport
        
        ''' <summary>
        ''' Both collections are arrays, so their length is fixed once deserialized. Adding items
        ''' means building a new array.
        ''' </summary>
        Private vHCItemCollectionField() As VHCItem
        
        Private itemTypeCollectionField() As ItemType
        
        ''' <summary>
        ''' This is an Integer, unlike the Boolean Success on VHCTotalSummaryResponse. The meaning
        ''' of its values is set by the server.
        ''' </summary>
        Private successField As Integer
        
        Private messageField As String
        
        Public Property ServiceAdvisor() As ServiceAdvisor
            Get
                Return Me.serviceAdvisorField
            End Get
            Set
                Me.serviceAdvisorField = value
            End Set
        End Property
        
        Public Property Technician() As Technician
            Get
                Return Me.technicianField
            End Get
            Set
                Me.technicianField = value
            End Set
        End Property
        
        Public Property VHC() As VHCReport
            Get
                Return Me.vHCField
            End Get
            Set
                Me.vHCField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each item element must be named exactly "VHCitem", with a lower-case i, in the no-slash
        ''' namespace. Children with other names are skipped. The property is Nothing when the
        ''' collection element is absent. With IsNullable false, Nothing entries are left out when
        ''' serializing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("VHCitem", [Namespace]:="http://www.wsautovhc.co.uk", IsNullable:=false)>  _
        Public Property VHCItemCollection() As VHCItem()
            Get
                Return Me.vHCItemCollectionField
            End Get
            Set
                Me.vHCItemCollectionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Items here keep the default element name ItemType.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://www.wsautovhc.co.uk", IsNullable:=false)>  _
        Public Property ItemTypeCollection() As ItemType()
            Get
                ' Nothing when the element is absent, and an empty array when the element is
                ' present with no children, so test for both before looping.
                Return Me.itemTypeCollectionField
            End Get
            Set
                Me.itemTypeCollectionField = value
            End Set
        End Property
        
        Public Property Success() As Integer
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Partial Public Class ReturnVHCTO
        
        ''' <summary>
        ''' Property names become the XML element names in the service namespace, so renaming one
        ''' changes what the service receives.
        ''' </summary>
        Private jobCardNumberField As String
        
        ''' <summary>
        ''' This is a value type, so a missing element deserializes as 0, not as "no id".
        ''' </summary>
        Private vHCIDField As Integer
        
        ''' <summary>
        ''' When this is Nothing, XmlSerializer leaves the element out of the request rather than
        ''' sending an empty one.
        ''' </summary>
        Private credentialField As Credential
        
        '''<remarks/>
        Public Property JobCardNumber() As String
            Get
                Return Me.jobCardNumberField
            End Get
            Set
                Me.jobCardNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VHCID() As Integer
            Get
                Return Me.vHCIDField
            End Get
            Set
                Me.vHCIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Credential() As Credential
            Get
                Return Me.credentialField
            End Get
            Set
                Me.credentialField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.wsautovhc.co.uk/")>  _
    Partial Public Class DataImportResponse
        
        ''' <summary>
        ''' NewId and Message come back together, and the shown code attaches no meaning to any
        ''' NewId value.
        ''' </summary>
        Private newIdField As Integer
        
        Private messageField As String
        
        '''<remarks/>
        Public Property NewId() As Integer
            Get
                Return Me.newIdField
            End Get
            Set
                Me.newIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ImportDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array from InvokeCompletedEventArgs.Results. Only slot 0 is read, by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly can build these arguments. The proxy passes the call's return
        ''' values, plus either the exception or the cancelled flag.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base stores exception, cancelled and userState. Its Error, Cancelled and
            ' UserState properties read them back, and RaiseExceptionIfNecessary uses the first
            ' two.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DataImportResponse
            Get
                ' This throws if the call failed or was cancelled. Check Error and Cancelled first
                ' in a completion handler that must not throw.
                Me.RaiseExceptionIfNecessary
                ' The first slot holds the web method's return value. If the service returned
                ' nothing, this gives Nothing.
                Return CType(Me.results(0),DataImportResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class ClusterDataImporterCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As DataImportResponse
            Get
                ' Like ImportData, this call reports a DataImportResponse, so one handler shape
                ' can serve both imports.
                Me.RaiseExceptionIfNecessary
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error if
                ' the call failed, and otherwise an InvalidOperationException if it was cancelled.
                ' A handler that catches must unwrap InnerException to see the web fault.
                Return CType(Me.results(0),DataImportResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class ReturnVHCCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReturnVHCResponse
            Get
                ' This throws on error or cancellation, like the other Result getters.
                Me.RaiseExceptionIfNecessary
                ' Reached only when neither Error nor Cancelled is set. The value can still be
                ' Nothing if the reply had no result element.
                Return CType(Me.results(0),ReturnVHCResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class ReturnVHCTotalSummaryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the array as given. This class never copies or checks it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VHCTotalSummaryResponse
            Get
                ' This throws on error or cancellation before any cast is tried.
                Me.RaiseExceptionIfNecessary
                ' Reached only after the checks above pass, so a value here means the call
                ' completed. The value may still be Nothing.
                Return CType(Me.results(0),VHCTotalSummaryResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ClusterDataImporterCompletedEventHandler(ByVal sender As Object, ByVal e As ClusterDataImporterCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ImportDataCompletedEventHandler(ByVal sender As Object, ByVal e As ImportDataCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReturnVHCCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnVHCCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReturnVHCTotalSummaryCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnVHCTotalSummaryCompletedEventArgs)
    
End Namespace
