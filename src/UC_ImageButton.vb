''' <summary>
''' The small picture button beside the list (Clear, Delete): a UC_ToolButton with a 16-pixel
''' picture.
''' </summary>
Public Class UC_ImageButton
    Inherits UC_ToolButton
End Class
