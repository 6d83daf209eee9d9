''' <summary>
''' Busy overlay: Cover_Show puts a blurred capture of the window into PictureBox1 and lays this
''' form over the MDI client while a chart loads.
''' </summary>
Public Class Cover

End Class
