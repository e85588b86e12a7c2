''' <summary>
''' The blank second page that MainForm's unwired Button1_Click shows.
''' </summary>
Public Class Page2
    Inherits System.Windows.Forms.Form
End Class
