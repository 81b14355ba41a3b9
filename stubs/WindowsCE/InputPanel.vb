' Stand-in for the device's soft keyboard (Microsoft.WindowsCE.Forms.InputPanel), which exists only on
' Windows Mobile. It keeps the members the forms use and shows nothing: the desktop has its own keyboard.
Namespace Global.Microsoft.WindowsCE.Forms
    Public Class InputPanel
        Inherits System.ComponentModel.Component

        Public Property Enabled As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace
