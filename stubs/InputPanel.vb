' Stand-in for the handheld's soft keyboard component (Microsoft.WindowsCE.Forms.InputPanel), a
' device part that cannot be had here. The designers only create it, so it does nothing.
Namespace Global.Microsoft.WindowsCE.Forms
    Public Class InputPanel
        Inherits System.ComponentModel.Component

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace
