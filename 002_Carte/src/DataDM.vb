''' <summary>
''' Gathers ten 日付 labels and ten 種別 labels into two public arrays on load, so slot n of hiduke and
''' dm holds the nth label of each kind.
''' </summary>
Public Class DataDM
    Public hiduke() As Label
    Public dm() As Label
    Private Sub DM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ReDim (10) gives indices 0 to 10; index 0 is never filled and stays Nothing.
        ReDim hiduke(10)
        ReDim dm(10)
        hiduke(1) = 日付1
        hiduke(2) = 日付2
        hiduke(3) = 日付3
        hiduke(4) = 日付4
        hiduke(5) = 日付5
        hiduke(6) = 日付6
        hiduke(7) = 日付7
        hiduke(8) = 日付8
        hiduke(9) = 日付9
        hiduke(10) = 日付10
        dm(1) = 種別1
        dm(2) = 種別2
        dm(3) = 種別3
        dm(4) = 種別4
        dm(5) = 種別5
        dm(6) = 種別6
        dm(7) = 種別7
        dm(8) = 種別8
        dm(9) = 種別9
        dm(10) = 種別10
    End Sub
End Class
