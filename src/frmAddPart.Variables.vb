Partial Public Class frmAddPart
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

#End Region

End Class
