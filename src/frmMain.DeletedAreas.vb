Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "    deleted UI areas"



#End Region
    'next area
End Class
