''' <summary>
''' Declares the FrmImageList class, which defines no fields, methods or handlers of its own here.
''' </summary>
Public Class FrmImageList

End Class
