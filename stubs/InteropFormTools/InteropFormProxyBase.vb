' Stand-in for the Interop Forms Toolkit, which no package registry serves: only the members that
' pelvoVia calls.
Imports System.Windows.Forms

''' <summary>
''' Holds the form that a COM-visible proxy exposes. While registered, the proxy listens to its
''' form and lets go of it once the form is disposed.
''' </summary>
Public MustInherit Class InteropFormProxyBase

    Protected WithEvents FormInstance As Form
    Private mvarRegistered As Boolean

    Protected Sub RegisterFormInstance()
        mvarRegistered = True
    End Sub

    Protected Sub UnregisterFormInstance()
        mvarRegistered = False
    End Sub

    Private Sub FormInstance_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles FormInstance.Disposed
        If mvarRegistered Then FormInstance = Nothing
    End Sub
End Class
