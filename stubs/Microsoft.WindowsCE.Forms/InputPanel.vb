' Stand-in for the Pocket PC's on-screen keyboard (the soft input panel), a device that a desktop
' lacks. It only keeps the Enabled switch that the forms turn on and off; nothing is shown.
Namespace Microsoft.WindowsCE.Forms

    Public Class InputPanel

        Public Property Enabled As Boolean

    End Class

End Namespace
