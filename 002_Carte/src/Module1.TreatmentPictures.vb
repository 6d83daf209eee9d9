' Keeps per-customer picture files in CutJpgDir, PrmJpgDir and ClrJpgDir, named "<customer number
' Mod 100>-<row><column>.<ext>", where the row and the column each run from 1 to 6, and shifts,
' deletes and saves them. The Inc routines push rows down by one, working from row 5 upward so no
' row is overwritten before its own files have gone on. The Dec routines pull rows up, working
' downward for the same reason. DelClrPic6 clears row 6 of the ClrJpgDir set. The Save routines
' write six picture boxes to slots 11 to 16 after handing each slot's name pattern to DelCutPB or
' DelPrmPB. Every name is rebuilt from Data顧客.No.Text on each call, so that field must hold the
' current customer before any routine runs.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Module Module1

    ''' <summary>
    ''' Deletes every file, of any extension, named for slots 61 to 66 of the current customer in
    ''' ClrJpgDir. A failure on one slot, such as a missing folder, is swallowed and the loop goes
    ''' on to the next slot.
    ''' </summary>
    Public Sub DelClrPic6()
        Dim kbn As String = ""
        Dim i As Integer
        Dim numPictureBox As Integer

        '写真はClrJpgDirに
        numPictureBox = 61
        Do
            ' With Option Strict Off the trimmed text converts back to an Integer, so i equals
            ' numPictureBox. Str puts a leading space before positive numbers, and Trim removes
            ' it.
            i = Trim(Str(numPictureBox))

            Try
                ' Example: No.Text "1234" gives 1234 Mod 100 = 34, so slot 61 searches for
                ' "34-61.*". Customers whose numbers share the last two digits, such as 34 and
                ' 134, use the same file names.
                kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i & ".*"
                Dim files As String() = System.IO.Directory.GetFiles(ClrJpgDir, kbn)
                For Each foundFile As String In files
                    System.IO.File.Delete(foundFile)
                Next

            Catch ex As Exception

            End Try
            numPictureBox = numPictureBox + 1
        Loop Until numPictureBox > 66

    End Sub

    ''' <summary>
    ''' Shifts the cut pictures down one row by copying each file of slot rc to slot (r+1)c. Running
    ''' r from 5 to 1 lets row 6 take row 5 before row 5 is overwritten by row 4. Because the files
    ''' are copied, row 1 keeps its files and ends identical to row 2, while row 6's old files are
    ''' lost.
    ''' </summary>
    Public Sub IncCutPic()
        Dim kbn As String = ""
        Dim Aftkbn As String = ""
        Dim searchfile As String()
        Dim fileCount As Integer
        Dim i As Integer
        Dim numPictureBoxRow As Integer
        Dim numPictureBoxColumn As Integer


        '写真はCutJpgDirに

        For numPictureBoxRow = 5 To 1 Step -1

            For numPictureBoxColumn = 1 To 6

                ' kbn is the source base name without an extension, e.g. "34-52" for row 5, column
                ' 2. Aftkbn is the full target path without an extension, e.g. CutJpgDir &
                ' "34-62".
                kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow)) & Trim(Str(numPictureBoxColumn))
                ' Mid(Aftkbn, Len(CutJpgDir) + 1) below strips this folder prefix again, so that
                ' Aftkbn can serve as a search pattern.
                Aftkbn = CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow + 1)) & Trim(Str(numPictureBoxColumn))

                ' The slot below is emptied first, so a slot with no file here leaves none there.
                For Each oldFile As String In System.IO.Directory.GetFiles(CutJpgDir, Mid(Aftkbn, Len(CutJpgDir) + 1) & ".*")
                    My.Computer.FileSystem.DeleteFile(oldFile)
                Next

                searchfile = System.IO.Directory.GetFiles(CutJpgDir, kbn & ".*")

                ' GetFiles returns an empty array when nothing matches, so UBound is -1 and the
                ' copy loop runs zero times.
                fileCount = UBound(searchfile)

                For i = 0 To fileCount

                    ' The target keeps the suffix that FileDiscript returns for the source.
                    ' Overwrite True replaces a same-named file, but the deletion above has
                    ' already cleared the slot.
                    My.Computer.FileSystem.CopyFile(searchfile(i), Aftkbn & FileDiscript(searchfile(i)), True)

                Next

            Next

        Next

    End Sub
    ''' <summary>
    ''' Shifts the cut pictures up one row by moving slot rc to (r-1)c for r from 2 to 5. The
    ''' ascending order lets row 1 receive row 2 before row 2 is refilled from row 3. The target
    ''' slot is not cleared first, so row 1's old files are replaced only where the names match. Row
    ''' 6 is not touched.
    ''' </summary>
    Public Sub DecCutPic()
        Dim kbn As String = ""
        Dim Aftkbn As String = ""
        Dim searchfile As String()
        Dim fileCount As Integer
        Dim i As Integer
        Dim numPictureBoxRow As Integer
        Dim numPictureBoxColumn As Integer


        '写真はCutJpgDirに

        For numPictureBoxRow = 2 To 5

            For numPictureBoxColumn = 1 To 6

                kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow)) & Trim(Str(numPictureBoxColumn))
                Aftkbn = CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow - 1)) & Trim(Str(numPictureBoxColumn))

                searchfile = System.IO.Directory.GetFiles(CutJpgDir, kbn & ".*")

                fileCount = UBound(searchfile)

                For i = 0 To fileCount

                    ' This is a move with overwrite True, so the source file is gone afterward.
                    ' Nothing refills row 5, so it ends empty.
                    My.Computer.FileSystem.MoveFile(searchfile(i), Aftkbn & FileDiscript(searchfile(i)), True)

                Next

            Next

        Next

    End Sub
    ''' <summary>
    ''' Works like IncCutPic but on PrmJpgDir, and it moves the files instead of copying them. The
    ''' target slot is not cleared first, so row 1 ends empty. An old row-6 file whose suffix
    ''' differs from the incoming one stays beside it.
    ''' </summary>
    Public Sub IncPrmPic()
        Dim kbn As String = ""
        Dim Aftkbn As String = ""
        Dim searchfile As String()
        Dim fileCount As Integer
        Dim i As Integer
        Dim numPictureBoxRow As Integer
        Dim numPictureBoxColumn As Integer


        '写真はPrmJpgDirに

        For numPictureBoxRow = 5 To 1 Step -1

            For numPictureBoxColumn = 1 To 6

                kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow)) & Trim(Str(numPictureBoxColumn))
                Aftkbn = PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow + 1)) & Trim(Str(numPictureBoxColumn))

                searchfile = System.IO.Directory.GetFiles(PrmJpgDir, kbn & ".*")

                fileCount = UBound(searchfile)

                For i = 0 To fileCount

                    My.Computer.FileSystem.MoveFile(searchfile(i), Aftkbn & FileDiscript(searchfile(i)), True)

                Next

            Next

        Next

    End Sub
    ''' <summary>
    ''' Pulls the PrmJpgDir pictures up one row for rows 2 to 6, in ascending order, so row 6 is
    ''' moved too and ends empty. Row 1's files are overwritten only where the names match.
    ''' </summary>
    Public Sub DecPrmPic()
        Dim kbn As String = ""
        Dim Aftkbn As String = ""
        Dim searchfile As String()
        Dim fileCount As Integer
        Dim i As Integer
        Dim numPictureBoxRow As Integer
        Dim numPictureBoxColumn As Integer


        '写真はPrmJpgDirに

        For numPictureBoxRow = 2 To 6

            For numPictureBoxColumn = 1 To 6

                kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow)) & Trim(Str(numPictureBoxColumn))
                Aftkbn = PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow - 1)) & Trim(Str(numPictureBoxColumn))

                searchfile = System.IO.Directory.GetFiles(PrmJpgDir, kbn & ".*")

                fileCount = UBound(searchfile)

                For i = 0 To fileCount

                    My.Computer.FileSystem.MoveFile(searchfile(i), Aftkbn & FileDiscript(searchfile(i)), True)

                Next

            Next

        Next

    End Sub
    ''' <summary>
    ''' Works like IncCutPic but on ClrJpgDir: it clears slot (r+1)c and then copies slot rc into
    ''' it, for rows 5 down to 1. Row 1 is left as a duplicate of row 2.
    ''' </summary>
    Public Sub IncClrPic()
        Dim kbn As String = ""
        Dim Aftkbn As String = ""
        Dim searchfile As String()
        Dim fileCount As Integer
        Dim i As Integer
        Dim numPictureBoxRow As Integer
        Dim numPictureBoxColumn As Integer

        '写真はClrJpgDirに

        For numPictureBoxRow = 5 To 1 Step -1

            For numPictureBoxColumn = 1 To 6

                kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow)) & Trim(Str(numPictureBoxColumn))
                Aftkbn = ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow + 1)) & Trim(Str(numPictureBoxColumn))

                ' The slot below is emptied first, as in IncCutPic.
                For Each oldFile As String In System.IO.Directory.GetFiles(ClrJpgDir, Mid(Aftkbn, Len(ClrJpgDir) + 1) & ".*")
                    My.Computer.FileSystem.DeleteFile(oldFile)
                Next

                searchfile = System.IO.Directory.GetFiles(ClrJpgDir, kbn & ".*")

                fileCount = UBound(searchfile)

                For i = 0 To fileCount

                    My.Computer.FileSystem.CopyFile(searchfile(i), Aftkbn & FileDiscript(searchfile(i)), True)

                Next

            Next

        Next

    End Sub
    ''' <summary>
    ''' Works like DecPrmPic but on ClrJpgDir: it moves rows 2 to 6 up one row in ascending order,
    ''' and row 6 ends empty.
    ''' </summary>
    Public Sub DecClrPic()
        Dim kbn As String = ""
        Dim Aftkbn As String = ""
        Dim searchfile As String()
        Dim fileCount As Integer
        Dim i As Integer
        Dim numPictureBoxRow As Integer
        Dim numPictureBoxColumn As Integer


        '写真はClrJpgDirに

        For numPictureBoxRow = 2 To 6

            For numPictureBoxColumn = 1 To 6

                kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow)) & Trim(Str(numPictureBoxColumn))
                Aftkbn = ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(numPictureBoxRow - 1)) & Trim(Str(numPictureBoxColumn))

                searchfile = System.IO.Directory.GetFiles(ClrJpgDir, kbn & ".*")

                fileCount = UBound(searchfile)

                For i = 0 To fileCount

                    My.Computer.FileSystem.MoveFile(searchfile(i), Aftkbn & FileDiscript(searchfile(i)), True)

                Next

            Next

        Next

    End Sub
    ''' <summary>
    ''' These lines assign references, so both forms' boxes then show the same Image objects rather
    ''' than copies. Disposing an image through one form affects the other.
    ''' </summary>
    Public Sub RetInpCutPic()
        Dataカット.PB11.Image = Inpカット.PB11.Image
        Dataカット.PB12.Image = Inpカット.PB12.Image
        Dataカット.PB13.Image = Inpカット.PB13.Image
        Dataカット.PB14.Image = Inpカット.PB14.Image
        Dataカット.PB15.Image = Inpカット.PB15.Image
        Dataカット.PB16.Image = Inpカット.PB16.Image
    End Sub
    ''' <summary>
    ''' Saves the six Inpカット boxes through SaveInpCutPB, in slot order 11 to 16.
    ''' </summary>
    Public Sub SaveInpCutPic()

        SaveInpCutPB("11")
        SaveInpCutPB("12")
        SaveInpCutPB("13")
        SaveInpCutPB("14")
        SaveInpCutPB("15")
        SaveInpCutPB("16")

    End Sub

    ''' <summary>
    ''' PBnum is the two-digit slot, e.g. "13". Its pattern ending in ".*" goes to DelCutPB before
    ''' the new picture is written. A PBnum outside 11 to 16 matches no Case, so nothing is saved
    ''' after that call.
    ''' </summary>
    Public Sub SaveInpCutPB(PBnum As String)
        Dim kbn As String = ""
        kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".*"

        DelCutPB(kbn)

        Select Case Val(PBnum)
            Case 11
                Try
                    ' An empty box has Image Nothing, so Save throws and the Catch swallows the
                    ' error, leaving no file for that slot. Save with only a path keeps the
                    ' image's own format, so the ".jpg" name by itself does not re-encode the
                    ' image.
                    Inpカット.PB11.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
                Catch ex As Exception

                End Try

            Case 12
                Try
                    Inpカット.PB12.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
                Catch ex As Exception

                End Try

            Case 13
                Try
                    Inpカット.PB13.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
                Catch ex As Exception

                End Try

            Case 14
                Try
                    Inpカット.PB14.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
                Catch ex As Exception

                End Try

            Case 15
                Try
                    Inpカット.PB15.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
                Catch ex As Exception

                End Try

            Case 16

                Try
                    Inpカット.PB16.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
                Catch ex As Exception

                End Try

        End Select


    End Sub

    ''' <summary>
    ''' Works like SaveInpCutPB but reads the Dataカット boxes. It has no Try, so an empty box or a
    ''' write failure raises an error to the caller.
    ''' </summary>
    Public Sub SavedataCutPic(PBnum As String)
        Dim kbn As String = ""
        kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".*"

        DelCutPB(kbn)

        Select Case Val(PBnum)
            Case 11
                Dataカット.PB11.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
            Case 12
                Dataカット.PB12.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
                ' Writes the saved path to the debug output only, and does so for slot 12 alone.
                Debug.Print(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 13
                Dataカット.PB13.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 14
                Dataカット.PB14.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 15
                Dataカット.PB15.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 16
                Dataカット.PB16.Image.Save(CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

        End Select

    End Sub

    ''' <summary>
    ''' Loops i from 11 to 16 instead of taking a slot argument. Each slot's pattern goes to
    ''' DelPrmPB, then the matching inpパーマ box is saved. A failure on one slot is swallowed, so the
    ''' loop continues.
    ''' </summary>
    Public Sub SaveInpPrmPB()
        Dim i As Integer
        Dim kbn As String = ""
        For i = 11 To 16
            kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i.ToString & ".*"

            DelPrmPB(kbn)

            ' Val(i) turns the Integer into a Double, which still matches the integer Case values.
            Select Case Val(i)
                Case 11
                    Try
                        inpパーマ.PB11.Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i.ToString & ".jpg")
                    Catch ex As Exception

                    End Try

                Case 12
                    Try
                        inpパーマ.PB12.Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i.ToString & ".jpg")
                    Catch ex As Exception

                    End Try

                Case 13
                    Try
                        inpパーマ.PB13.Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i.ToString & ".jpg")
                    Catch ex As Exception

                    End Try

                Case 14
                    Try
                        inpパーマ.PB14.Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i.ToString & ".jpg")
                    Catch ex As Exception

                    End Try

                Case 15
                    Try
                        inpパーマ.PB15.Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i.ToString & ".jpg")
                    Catch ex As Exception

                    End Try

                Case 16
                    Try
                        inpパーマ.PB16.Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & i.ToString & ".jpg")
                    Catch ex As Exception

                    End Try

            End Select
        Next

    End Sub
    ''' <summary>
    ''' Maps slots 11 to 16 onto element 1 of Dataパーマ.PB1 through PB6, so slot 1c comes from PBc(1).
    ''' With no Try, an empty image or a write error propagates to the caller.
    ''' </summary>
    Public Sub SavedataPrmPic(PBnum As String)
        Dim kbn As String = ""
        kbn = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".*"

        DelPrmPB(kbn)

        Select Case Val(PBnum)
            Case 11
                Dataパーマ.PB1(1).Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
            Case 12
                Dataパーマ.PB2(1).Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 13
                Dataパーマ.PB3(1).Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 14
                Dataパーマ.PB4(1).Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 15
                Dataパーマ.PB5(1).Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

            Case 16
                Dataパーマ.PB6(1).Image.Save(PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")

        End Select

    End Sub

End Module
