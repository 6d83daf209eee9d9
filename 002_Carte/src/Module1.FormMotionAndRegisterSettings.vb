' Animates forms by changing their Top or Left in small steps, and loads and saves register
' settings as text files. Each animation step calls DoEvents so the move is painted, then Sleeps.
' The whole effect runs on the calling thread and blocks it until the final position is set. The
' settings routines use one Shift-JIS file per setting in SetteiDir, one line per slot, and map
' line n to slot n of an inpレジ control array and a matching module array, from 1 to
' KaikeiKoumokuMax. Save routines write every slot, so a later load puts each line back in the
' same slot, and all errors are reported through Message_Show and ChkErrMess.
Partial Module Module1


  Public Sub MoveUp(Form_Name)
    ' Holds the start position so the form can be put back exactly, whatever the steps add up to.
    Dim l As Integer
    l = Form_Name.Top '下の位置
    ' The steps go up by 10, 5, 3 and 1 (19 in all), then back down by 1, 3, 5 and 10, which gives
    ' a damped hop of about 900 ms.
    Form_Name.Top = Form_Name.Top - 10 '上に移動
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = Form_Name.Top - 5
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = Form_Name.Top - 3
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = Form_Name.Top - 1
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = Form_Name.Top + 1
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = Form_Name.Top + 3
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = Form_Name.Top + 5
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = Form_Name.Top + 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Top = l '本来の位置
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)
  End Sub
  ''' <summary>
  ''' Runs the same -10, -5, -3, -1, +1, +3, +5, +10 pattern on four forms, each starting one 100 ms
  ''' step after the previous one, so the hop passes across them like a wave.
  ''' </summary>
  Public Sub Form_Wave()
    Data顧客.Top = Data顧客.Top - 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data顧客.Top = Data顧客.Top - 5
    DataJpg.Top = DataJpg.Top - 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data顧客.Top = Data顧客.Top - 3
    DataJpg.Top = DataJpg.Top - 5
    DataDM.Top = DataDM.Top - 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data顧客.Top = Data顧客.Top - 1
    DataJpg.Top = DataJpg.Top - 3
    DataDM.Top = DataDM.Top - 5
    Data履歴.Top = Data履歴.Top - 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data顧客.Top = Data顧客.Top + 1
    DataJpg.Top = DataJpg.Top - 1
    DataDM.Top = DataDM.Top - 3
    Data履歴.Top = Data履歴.Top - 5
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data顧客.Top = Data顧客.Top + 3
    DataJpg.Top = DataJpg.Top + 1
    DataDM.Top = DataDM.Top - 1
    Data履歴.Top = Data履歴.Top - 3
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data顧客.Top = Data顧客.Top + 5
    DataJpg.Top = DataJpg.Top + 3
    DataDM.Top = DataDM.Top + 1
    Data履歴.Top = Data履歴.Top - 1
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data顧客.Top = Data顧客.Top + 10
    DataJpg.Top = DataJpg.Top + 5
    DataDM.Top = DataDM.Top + 3
    Data履歴.Top = Data履歴.Top + 1
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    ' Data顧客 is set to 0 here instead of being moved back by its offsets, so each form ends at Top
    ' 0 even if it did not start there.
    Data顧客.Top = 0
    DataJpg.Top = DataJpg.Top + 10
    DataDM.Top = DataDM.Top + 5
    Data履歴.Top = Data履歴.Top + 3
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    DataJpg.Top = 0
    DataDM.Top = DataDM.Top + 10
    Data履歴.Top = Data履歴.Top + 5
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    DataDM.Top = 0
    Data履歴.Top = Data履歴.Top + 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Data履歴.Top = 0
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)
  End Sub
  Public Sub MoveSlide(ByVal Form_Name As Object, ByVal StartY As Integer, ByVal EndY As Integer)
    ' StartY and EndY are applied to Left, so the slide is horizontal; the form jumps to StartY
    ' first.
    Form_Name.Left = StartY
    My.Application.DoEvents()

    ' Steps left by 10 with no sleep until Left is at most EndY - 30. For example, StartY 500 and
    ' EndY 100 stop at 70 after 43 steps. If StartY is already at or below EndY - 30, the loop
    ' does not run.
    Do While Form_Name.Left > EndY - 30

      Form_Name.Left = Form_Name.Left - 10
      My.Application.DoEvents()

    Loop


    ' Moves back right by 10, 10, 5, 3 and 1 with growing pauses to ease in. From 70 this gives
    ' 80, 90, 95, 98 and 99.
    Form_Name.Left = Form_Name.Left + 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(25)

    Form_Name.Left = Form_Name.Left + 10
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(50)

    Form_Name.Left = Form_Name.Left + 5
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(75)

    Form_Name.Left = Form_Name.Left + 3
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    Form_Name.Left = Form_Name.Left + 1
    My.Application.DoEvents()

    ' Snaps to EndY, because the loop can stop anywhere in the 10-pixel band below EndY - 30 and
    ' the eased steps would then miss the target.
    Form_Name.Left = EndY
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100) 'ミリ秒
  End Sub
  Public Sub Inp顧客MoveDwn()
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    ' The target Top is the sum of the heights of Data顧客 and Dataタイマー, which puts inp顧客 just below
    ' them; it starts 100 above that.
    inp顧客.Top = Data顧客.Height + Dataタイマー.Height - 100
    ' Resets opacity so the form starts invisible and gets brighter with each bounce step below.
    inp顧客.Opacity = 0.0#

    ' Takes ten 10-pixel steps from 100 above the target to the target, with no sleep.
    Do While inp顧客.Top < Data顧客.Height + Dataタイマー.Height

      inp顧客.Top = inp顧客.Top + 10
      My.Application.DoEvents()

    Loop


    ' Overshoots by 10, 5, 3 and 1, then comes back by the same amounts, raising opacity on each
    ' step.
    inp顧客.Top = inp顧客.Top + 10
    inp顧客.Opacity = inp顧客.Opacity + 10.0#

    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    inp顧客.Top = inp顧客.Top + 5
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    inp顧客.Top = inp顧客.Top + 3
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    inp顧客.Top = inp顧客.Top + 1
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    inp顧客.Top = inp顧客.Top - 1
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    inp顧客.Top = inp顧客.Top - 3
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    inp顧客.Top = inp顧客.Top - 5
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    inp顧客.Top = inp顧客.Top - 10
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)

    ' Snaps back onto the target after the bounce.
    inp顧客.Top = Data顧客.Height + Dataタイマー.Height
    inp顧客.Opacity = inp顧客.Opacity + 10.0#
    My.Application.DoEvents()
    System.Threading.Thread.Sleep(100)
  End Sub
  Public Sub 会計項目呼出()
    Dim SDir As String
    SDir = SetteiDir + "Koumoku.dat"
    Try
      ' Any error from creating the folder is ignored here; if the folder is really missing, the
      ' open below fails and is reported.
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir) 'フォルダがなければ作る
    Catch ex As Exception
    End Try
    Try
      ' A missing file throws here and is reported, and the controls keep their current text.
      Dim fr As New System.IO.StreamReader(SDir, System.Text.Encoding.GetEncoding("shift_jis"))
      Dim i As Integer
      i = 1
      ' Peek returns -1 at end of file. Reading stops after KaikeiKoumokuMax lines, and a shorter
      ' file leaves the remaining slots unchanged.
      While fr.Peek() > -1
        inpレジ.項目(i).Text = fr.ReadLine()
        ' Keeps the module array in step with the control, so other code can read the value
        ' without the form.
        ReziKoumoku(i) = inpレジ.項目(i).Text
        Dim st As String
        st = inpレジ.項目(i).Text
        i += 1
        If i > KaikeiKoumokuMax Then
          Exit While
        End If
      End While
      fr.Close()
    Catch ex As Exception
      Message_Show("会計項目呼出 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub
  Public Sub 会計項目保存()
    Dim sw As System.IO.StreamWriter
    Dim sPath As String = SetteiDir + "Koumoku.dat"
    Try
      'フォルダがなければ作る
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
    Catch ex As Exception
    End Try
    Try
      ' The writer below opens in append mode, so the old file is deleted first; without this,
      ' each save would add another block of lines after the old ones.
      System.IO.File.Delete(sPath)
    Catch ex As Exception
    End Try
    Try
      sw = New System.IO.StreamWriter(sPath, True, System.Text.Encoding.GetEncoding("shift_jis"))
      ' Writes every slot, including blank ones, so line i always belongs to slot i when loaded
      ' again. Values are trimmed here, so a reload gives trimmed text.
      For i As Integer = 1 To KaikeiKoumokuMax
        sw.WriteLine(Trim(inpレジ.項目(i).Text))
        Dim ss As String = inpレジ.項目(i).Text
      Next
      sw.Close()
    Catch ex As Exception
      Message_Show("会計項目保存 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub
  Public Sub 会計種別呼出()
    Dim SDir As String
    SDir = SetteiDir + "Syubetu.dat"
    Try
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir) 'フォルダがなければ作る
    Catch ex As Exception
    End Try
    Try
      Dim fr As New System.IO.StreamReader(SDir, System.Text.Encoding.GetEncoding("shift_jis"))
      Dim i As Integer
      i = 1
      While fr.Peek() > -1
        ' An error on one slot is ignored, but i still advances, so later lines stay in their own
        ' slots.
        Try
          inpレジ.種別(i).Text = fr.ReadLine()
          ReziSyubetu(i) = inpレジ.種別(i).Text
        Catch ex As Exception
        End Try
        i += 1
        If i > KaikeiKoumokuMax Then
          Exit While
        End If
      End While
      fr.Close()
    Catch ex As Exception
      Message_Show("会計種別呼出 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub
  Public Sub 会計種別保存()
    Dim sw As System.IO.StreamWriter
    Dim sPath As String = SetteiDir + "Syubetu.dat"
    Try
      'フォルダがなければ作る
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
    Catch ex As Exception
    End Try
    Try
      System.IO.File.Delete(sPath)
    Catch ex As Exception
    End Try
    Try
      sw = New System.IO.StreamWriter(sPath, True, System.Text.Encoding.GetEncoding("shift_jis"))
      For i As Integer = 1 To KaikeiKoumokuMax
        sw.WriteLine(Trim(inpレジ.種別(i).Text))
        Dim ss As String = inpレジ.種別(i).Text
      Next
      sw.Close()
    Catch ex As Exception
      Message_Show("会計種別保存 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub
  Public Sub RESERVAID呼出()
    Dim SDir As String
    SDir = SetteiDir + "RESERVAID.dat"
    Try
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir) 'フォルダがなければ作る
    Catch ex As Exception
    End Try
    Try
      Dim fr As New System.IO.StreamReader(SDir, System.Text.Encoding.GetEncoding("shift_jis"))
      Dim i As Integer
      i = 1
      While fr.Peek() > -1
        ' Fills the RESERVAID controls and the EdiID array with the same 1-based, capped line
        ' mapping as the other loaders, printing each value to the debug output.
        inpレジ.RESERVAID(i).Text = fr.ReadLine()
        EdiID(i) = inpレジ.RESERVAID(i).Text
        Dim st As String
        st = inpレジ.RESERVAID(i).Text
        Debug.Print(EdiID(i))
        i += 1
        If i > KaikeiKoumokuMax Then
          Exit While
        End If
      End While
      fr.Close()
    Catch ex As Exception
      Message_Show("RESERVAID呼出 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub
  Public Sub RESERVAID保存()
    Dim sw As System.IO.StreamWriter
    Dim sPath As String = SetteiDir + "RESERVAID.dat"
    Try
      'フォルダがなければ作る
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
    Catch ex As Exception
    End Try
    Try
      System.IO.File.Delete(sPath)
    Catch ex As Exception
    End Try
    Try
      ' Uses the same delete-then-append, write-every-slot steps as the other save routines, so
      ' line order matches RESERVAID呼出.
      sw = New System.IO.StreamWriter(sPath, True, System.Text.Encoding.GetEncoding("shift_jis"))
      For i As Integer = 1 To KaikeiKoumokuMax
        sw.WriteLine(Trim(inpレジ.RESERVAID(i).Text))
        Dim ss As String = inpレジ.RESERVAID(i).Text
        Debug.Print(ss)
      Next
      sw.Close()
    Catch ex As Exception
      Message_Show("RESERVAID保存 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub

  Public Sub 施術時間呼出()
    Dim SDir As String
    SDir = SetteiDir + "Sezyutuzikan.dat"
    Try
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir) 'フォルダがなければ作る
    Catch ex As Exception
    End Try
    Try
      Dim fr As New System.IO.StreamReader(SDir, System.Text.Encoding.GetEncoding("shift_jis"))
      Dim i As Integer
      i = 1
      While fr.Peek() > -1
        ' Line i fills 施術時間(i) and ReziSezyutuZikan(i), with the same cap at KaikeiKoumokuMax.
        inpレジ.施術時間(i).Text = fr.ReadLine()
        ReziSezyutuZikan(i) = inpレジ.施術時間(i).Text
        Dim st As String
        st = inpレジ.施術時間(i).Text
        i += 1
        If i > KaikeiKoumokuMax Then
          Exit While
        End If
      End While
      fr.Close()
    Catch ex As Exception
      Message_Show("施術時間呼出 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub
  Public Sub Inp施術時間呼出()
    Dim SDir As String
    SDir = SetteiDir + "InpSezyutuzikan.dat"
    Try
      Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir) 'フォルダがなければ作る
    Catch ex As Exception
    End Try
    ' The list is cleared before reading, so calling this again does not add duplicate entries. If
    ' the file cannot be opened, the list stays empty.
    inpレジ.Inp施術時間.Items.Clear()

    Try
      Dim fr As New System.IO.StreamReader(SDir, System.Text.Encoding.GetEncoding("shift_jis"))

      ' Unlike the slot loaders, this adds every line with no KaikeiKoumokuMax cap, so the file
      ' sets how many choices there are.
      While fr.Peek() > -1
        inpレジ.Inp施術時間.Items.Add(fr.ReadLine())
      End While
      fr.Close()
    Catch ex As Exception
      Message_Show("inp施術時間呼出 ■　" & ex.Message)
      ChkErrMess(ex.Message)
    End Try
  End Sub

End Module
