''' <summary>
''' The shared window whose record navigator bNav clsDepartmentRelated binds to a grid (reached
''' through the default instance frmBase).
''' </summary>
Public Class frmBase

End Class
