Imports System.Runtime.InteropServices
Imports Microsoft.InteropFormTools

Namespace Interop
''' <summary>
''' Exposes <seealso cref="frmMain" /> through the IAutoVHC interface for Interop.
''' </summary>
<ComVisible(True)> _
<ComSourceInterfaces(GetType(IAutoVHC))> _
<ClassInterface(ClassInterfaceType.AutoDual)> _
Public Class AutoVHC
    Inherits InteropFormProxyBase

    ''' <summary>
    ''' Held only in memory by this instance until Initialize replaces them.
    ''' </summary>
    Private mvarUserName As String
    Private mvarPassword As String
    Private mvarSiteCode As String
    Private mvarIntegrationID As String
    Private mvarSTRConnect As String

	Sub New()
		'Initialize the FormInstance.  This prevents InteropFormProxy from silently creating an instance
		'whenever a user calls an interop member.
		FormInstance = New frmMain

		'Call onto the base to register this object as a listener for the changing of FormInstance.
		RegisterFormInstance()
	End Sub

    ''' <summary>
    ''' Must run before ExportOrder; arguments are stored as given, and calling again replaces all
    ''' five.
    ''' </summary>
    Public Overridable Sub Initialize(ByVal username As String, ByVal password As String, ByVal sitecode As String, ByVal integrationid As String, ByVal strConnect As String)
        'Unregister from listening for FormInstance changes
        UnregisterFormInstance()

        mvarUserName = username
        mvarPassword = password
        mvarSiteCode = sitecode
        mvarIntegrationID = integrationid
        mvarSTRConnect = strConnect

        'Register again as a listener for the changing of FormInstance.
        RegisterFormInstance()
    End Sub

    ''' <summary>
    ''' Each call builds a fresh export object from the stored values; nothing carries over between
    ''' orders.
    ''' </summary>
    Public Overridable Sub ExportOrder(ByVal IdOrder As Integer)
        Dim objExport As New alveRo.clsExport(mvarUserName, mvarPassword, mvarSiteCode, mvarIntegrationID, mvarSTRConnect)
        objExport.ExportData(IdOrder)
    End Sub
End Class
End Namespace
