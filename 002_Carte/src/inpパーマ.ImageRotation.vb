' Handles input events for part of a form holding chemical-name boxes, amount boxes, a grid and
' six picture boxes. Name boxes 6 to 8 pass their sender to SetOBJtextandTextBoxBcIvory, then send
' the form Name, the fixed key "薬液" and the typed text to DGV候補表示. Amount boxes 1 to 8 reduce
' non-numeric text to its leading number. Clicking the grid or leaving it calls DGV_MouseLeave,
' and two buttons turn the images in PB11 to PB16 a quarter turn in place, so repeated clicks
' accumulate on the same bitmaps.
Partial Public Class inpパーマ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Boxes 7 and 8 follow the same order: the sender is handed to SetOBJtextandTextBoxBcIvory
    ''' before the text is sent to DGV候補表示, and all three share the key "薬液".
    ''' </summary>
    Private Sub 薬液6_TextChanged(sender As Object, e As EventArgs) Handles 薬液6.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Name, "薬液", 薬液6.Text)
    End Sub

    Private Sub 薬液7_TextChanged(sender As Object, e As EventArgs) Handles 薬液7.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Name, "薬液", 薬液7.Text)
    End Sub

    Private Sub 薬液8_TextChanged(sender As Object, e As EventArgs) Handles 薬液8.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Name, "薬液", 薬液8.Text)
    End Sub

    ''' <summary>
    ''' Val keeps only the leading number: "12ml" becomes "12", and "abc" becomes "0". An empty box
    ''' or text that is already numeric, such as "12.", is left as typed. Writing the result back
    ''' raises TextChanged again, but that pass sees a value that is already numeric.
    ''' </summary>
    Private Sub 薬液量1_TextChanged(sender As Object, e As EventArgs) Handles 薬液量1.TextChanged
        Dim buf As String = 薬液量1.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量1.Text = Val(buf)
    End Sub

    ''' <summary>
    ''' Boxes 2 through 8 repeat the rule of 薬液量1 line for line, so a change to that rule has to be
    ''' copied into each handler.
    ''' </summary>
    Private Sub 薬液量2_TextChanged(sender As Object, e As EventArgs) Handles 薬液量2.TextChanged
        Dim buf As String = 薬液量2.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量2.Text = Val(buf)
    End Sub

    Private Sub 薬液量3_TextChanged(sender As Object, e As EventArgs) Handles 薬液量3.TextChanged
        Dim buf As String = 薬液量3.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量3.Text = Val(buf)
    End Sub

    Private Sub 薬液量4_TextChanged(sender As Object, e As EventArgs) Handles 薬液量4.TextChanged
        Dim buf As String = 薬液量4.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量4.Text = Val(buf)
    End Sub

    Private Sub 薬液量5_TextChanged(sender As Object, e As EventArgs) Handles 薬液量5.TextChanged
        Dim buf As String = 薬液量5.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量5.Text = Val(buf)
    End Sub

    Private Sub 薬液量6_TextChanged(sender As Object, e As EventArgs) Handles 薬液量6.TextChanged
        Dim buf As String = 薬液量6.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量6.Text = Val(buf)
    End Sub

    Private Sub 薬液量7_TextChanged(sender As Object, e As EventArgs) Handles 薬液量7.TextChanged
        Dim buf As String = 薬液量7.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量7.Text = Val(buf)
    End Sub

    Private Sub 薬液量8_TextChanged(sender As Object, e As EventArgs) Handles 薬液量8.TextChanged
        Dim buf As String = 薬液量8.Text
        If buf <> "" AndAlso Not IsNumeric(buf) Then 薬液量8.Text = Val(buf)
    End Sub

    Private Sub DGV_Click(sender As Object, e As EventArgs) Handles DGV.Click
        ' DGV_MouseLeave receives Nothing for both sender and e here and from the focus-loss
        ' handler, so it must not read either argument; a click and a loss of focus each end with
        ' whatever that handler does when the mouse leaves.
        DGV_MouseLeave(Nothing, Nothing)
    End Sub

    Private Sub DGV_LostFocus(sender As Object, e As EventArgs) Handles DGV.LostFocus
        DGV_MouseLeave(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rotate270FlipNone turns each image a quarter turn counterclockwise, so a 640×480 bitmap
    ''' becomes 480×640. Each box has its own Try: a box with no image, or with an image that is not
    ''' a Bitmap, throws at RotateFlip or DirectCast and is skipped without stopping the boxes after
    ''' it.
    ''' </summary>
    Private Sub ImgTurnLeft_Click(sender As Object, e As EventArgs) Handles imgTurnLeft.Click
        Try
            Dim bmp = DirectCast(PB11.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            ' RotateFlip changes the bitmap itself; assigning it back to Image makes the picture
            ' box show the new size and orientation.
            PB11.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB12.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PB12.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB13.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PB13.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB14.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PB14.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB15.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PB15.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB16.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PB16.Image = bmp
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rotate90FlipNone turns each image a quarter turn clockwise, so one click here after one
    ''' click on imgTurnLeft restores the original orientation. Boxes are handled independently as
    ''' in the left turn.
    ''' </summary>
    Private Sub ImgTurnRight_Click(sender As Object, e As EventArgs) Handles imgTurnRight.Click
        Try
            Dim bmp = DirectCast(PB11.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PB11.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB12.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PB12.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB13.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PB13.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB14.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PB14.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB15.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PB15.Image = bmp
        Catch ex As Exception
        End Try
        Try
            Dim bmp = DirectCast(PB16.Image, Bitmap)
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PB16.Image = bmp
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click

    End Sub
End Class
