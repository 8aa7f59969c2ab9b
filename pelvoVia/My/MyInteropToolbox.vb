Imports Microsoft.InteropFormTools

Namespace My
''' <summary>
''' Helper class that provides access to common Interop tools and utilities through the My namespace.
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleName()> _
Module MyInteropToolbox
    ''' <summary>
    ''' Created once and shared; every My.InteropToolbox access returns this same instance.
    ''' </summary>
    Private _toolbox As New InteropToolbox

    Public ReadOnly Property InteropToolbox() As InteropToolbox
        Get
            Return _toolbox
        End Get
    End Property
End Module
End Namespace
