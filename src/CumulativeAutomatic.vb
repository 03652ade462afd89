''' <summary>
''' Named only by Form1.AutomaticCumulativeRCToolStripMenuItem_Click, which no control or menu
''' item is joined to, so no user reaches it. It is an empty form so that the build passes.
''' </summary>
Public Class CumulativeAutomatic

End Class
