''' <summary>
''' Main window: the user writes in contentText, and the emoji picker inserts its codes there.
''' </summary>
Public Class listForm
End Class
