Partial Public Class MainWindow
    Inherits System.Windows.Window

#Region "Declarations"

#Region "Controls"

#End Region


#End Region

End Class
