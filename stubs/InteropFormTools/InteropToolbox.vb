' Stand-in for the Interop Forms Toolkit: My.InteropToolbox creates one and calls nothing on it.
Public Class InteropToolbox
End Class
