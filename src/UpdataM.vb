''' <summary>
''' Form behaviour lives in the designer part, including the fixed history text.
''' </summary>
Public Class UpdataM

End Class
