Imports System.Runtime.InteropServices

Namespace Interop
''' <summary>
''' The event interface that AutoVHC names for COM; AutoVHC raises no events.
''' </summary>
<ComVisible(True)> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IAutoVHC
End Interface
End Namespace
