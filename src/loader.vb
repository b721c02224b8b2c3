''' <summary>
''' Start-up window that frmmain_Load shows while it loads, with its progress on ProgressBar1.
''' </summary>
Public Class loader

End Class
