''' <summary>
''' The comparer that Form1 keeps. The comparison itself is done by Form1.CompareBitmaps.
''' </summary>
Public Class BitmapComparer

End Class
