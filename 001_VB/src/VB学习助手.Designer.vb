Partial Class VB学习助手
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 搜索 As System.Windows.Forms.Button
    Friend WithEvents 索引 As System.Windows.Forms.Button
    Friend WithEvents 目录 As System.Windows.Forms.Button
    Friend WithEvents p3 As System.Windows.Forms.TreeView
    Friend WithEvents zc As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
