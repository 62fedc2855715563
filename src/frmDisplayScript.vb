''' <summary>
''' Window whose txtScript box shows the script that Form1 generates.
''' </summary>
Public Class frmDisplayScript

End Class
