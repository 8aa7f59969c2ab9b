' Stand-in for the Interop Forms Toolkit, which no package registry serves: only the members that
' pelvoVia calls.
Imports System.Windows.Forms

''' <summary>
''' Holds the form that a COM-visible proxy exposes. While registered, the proxy listens to its
''' form and lets go of it once the form is disposed.
''' </summary>
Public MustInherit Class InteropFormProxyBase

    Private WithEvents mvarFormInstance As Form
    Private mvarRegistered As Boolean

    Protected Property FormInstance() As Form
        Get
            Return mvarFormInstance
        End Get
        Set(ByVal value As Form)
            mvarFormInstance = value
        End Set
    End Property

    Protected Sub RegisterFormInstance()
        mvarRegistered = True
    End Sub

    Protected Sub UnregisterFormInstance()
        mvarRegistered = False
    End Sub

    Private Sub mvarFormInstance_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles mvarFormInstance.Disposed
        If mvarRegistered Then mvarFormInstance = Nothing
    End Sub
End Class
