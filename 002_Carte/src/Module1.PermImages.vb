' Loads up to six perm-check images for one row N of the Dataパーマ form from the PrmJpgDir folder.
' File names are built from the customer number on Data顧客 and the row and slot digits. The folder
' is prepared first, then all six picture boxes are cleared, then each slot is filled in its own
' Try block. A missing or unreadable file leaves only that slot empty.
Imports System.Data.OleDb
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Web

Partial Module Module1

    ''' <summary>
    ''' N selects which element of each PB1 to PB6 array is filled, and row 1 alone also shows file
    ''' paths in the labels.
    ''' </summary>
    Public Sub PrmJpg(ByVal N As Integer)                       'パーマチェック結果のＪＰＧファイルを読み込む

        Dim F As String, NM As String

        CreatePrmJpgDir()           '2014/11/28

        Try
            ' Clearing first means a slot with no matching file shows nothing instead of the
            ' previous customer's picture, and any failure here is ignored.
            Dataパーマ.PB1(N).Image = Nothing
            Dataパーマ.PB2(N).Image = Nothing
            Dataパーマ.PB3(N).Image = Nothing                   '前ファイルを解除
            Dataパーマ.PB4(N).Image = Nothing
            Dataパーマ.PB5(N).Image = Nothing
            Dataパーマ.PB6(N).Image = Nothing
        Catch ex As Exception
        End Try

        '以下２の補正は、09.12 ***
        F = PrmJpgDir + Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-"     '伝票No.変換Dataパーマ.jpgファイル名先頭である
        'パーマ伝票No.を２桁に制限しているので、ファイル名もは一致

        Try
            ' Str puts a leading space before positive numbers, so Trim is needed. For example,
            ' customer No 1234 gives 1234 Mod 100 = 34, so N = 2 builds "34-21.*".
            NM = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Trim(Str(N)) + "1.*"
            Dim PF() As String                'ﾌｧｲﾙが一山の時これを繰り返す
            ' With no match PF is empty, so PF(0) throws and the Catch leaves that slot blank.
            ' With several matches, whichever entry GetFiles returns first is used.
            PF = Directory.GetFiles(PrmJpgDir, NM)
            Dataパーマ.PB1(N).Image = CreateImage(PF(0))        'イメージオブジェクトの内容を設定
            ' Only row 1 records the loaded path in a label.
            If N = 1 Then Dataパーマ.LB11.Text = PF(0)
            'ディレクトリ内をファイル名で様々なコントロールを変える事が出来る
        Catch ex As Exception
        End Try

        Try
            NM = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Trim(Str(N)) + "2.*"
            Dim PF() As String                'ﾌｧｲﾙが一山の時これを繰り返す
            PF = Directory.GetFiles(PrmJpgDir, NM)
            Dataパーマ.PB2(N).Image = CreateImage(PF(0))
            If N = 1 Then Dataパーマ.LB12.Text = PF(0)
            'ディレクトリ内をファイル名で様々なコントロールを変える事が出来る
        Catch ex As Exception
        End Try

        Try
            NM = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Trim(Str(N)) + "3.*"
            Dim PF() As String                'ﾌｧｲﾙが一山の時これを繰り返す
            PF = Directory.GetFiles(PrmJpgDir, NM)
            Dataパーマ.PB3(N).Image = CreateImage(PF(0))
            If N = 1 Then Dataパーマ.LB13.Text = PF(0)
            'ディレクトリ内をファイル名で様々なコントロールを変える事が出来る
        Catch ex As Exception
            ' Only this slot reports its failure, to the debug output.
            Debug.Print(ex.Message)
        End Try

        Try
            NM = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Trim(Str(N)) + "4.*"
            Dim PF() As String                'ﾌｧｲﾙが一山の時これを繰り返す
            PF = Directory.GetFiles(PrmJpgDir, NM + ".*")
            Dataパーマ.PB4(N).Image = CreateImage(PF(0))
            If N = 1 Then Dataパーマ.LB14.Text = PF(0)
            'ディレクトリ内をファイル名で様々なコントロールを変える事が出来る
        Catch ex As Exception
        End Try

        Try
            NM = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Trim(Str(N)) + "5.*"
            Dim PF() As String                'ﾌｧｲﾙが一山の時これを繰り返す
            PF = Directory.GetFiles(PrmJpgDir, NM + ".*")
            Dataパーマ.PB5(N).Image = CreateImage(PF(0))
            If N = 1 Then Dataパーマ.LB15.Text = PF(0)
            'ディレクトリ内をファイル名で様々なコントロールを変える事が出来る
        Catch ex As Exception
        End Try

        Try
            NM = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Trim(Str(N)) + "6.*"
            Dim PF() As String                'ﾌｧｲﾙが一山の時これを繰り返す
            PF = Directory.GetFiles(PrmJpgDir, NM + ".*")
            Dataパーマ.PB6(N).Image = CreateImage(PF(0))
            If N = 1 Then Dataパーマ.LB16.Text = PF(0)
            'ディレクトリ内をファイル名で様々なコントロールを変える事が出来る
        Catch ex As Exception
        End Try

    End Sub

End Module
