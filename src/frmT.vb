''' <summary>
''' Declares form class frmT, with no members or event handlers here.
''' </summary>
Public Class frmT

End Class
