Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsImportService
    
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
        
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly can build these arguments. The proxy passes the call's return
        ''' values, plus either the exception or the cancelled flag.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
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
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As VHCTotalSummaryResponse
            Get
                ' This throws on error or cancellation before any cast is tried.
                Me.RaiseExceptionIfNecessary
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
