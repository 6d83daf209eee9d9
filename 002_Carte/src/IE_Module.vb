' Drives an Internet Explorer instance through late-bound COM calls. loadIE stores it in the
' shared m_ie, and every other routine works on m_ie's current document, so loadIE must run first
' and closeIE() releases it. Elements are found by id, tag, name attribute, image name or visible
' text. Submit and image clicks wait for the page to finish loading, while value entry and plain
' clicks only pause 100 ms.
Imports System.Threading

Module IE_Module
    Public m_ie As Object

    Private Const READYSTATE_UNINITIALIZED = 0
    Private Const READYSTATE_LOADING = 1
    Private Const READYSTATE_LOADED = 2
    Private Const READYSTATE_INTERACTIVE = 3
    Private Const READYSTATE_COMPLETE = 4

    Public Function loadIE(ByVal url As String, Optional ByVal _view As Boolean = True) As Boolean
        m_ie = CreateObject("InternetExplorer.Application")
        GotoUrl(url)
        m_ie.Visible = _view '※テスト用　表示だと中身が見れる
        loadIE = True
    End Function

    Public Sub closeIE()
        m_ie.Quit()
        m_ie = Nothing
    End Sub
    ''' <summary>
    ''' This overload only changes visibility; IE keeps running and m_ie stays set.
    ''' </summary>
    Public Sub closeIE(ByVal _view As Boolean)
        m_ie.Visible = _view
    End Sub

    Public Sub waitIE()
        ' Pumps UI messages until IE is not busy and its ReadyState is 4 (complete), then pauses
        ' 100 ms more.
        While (m_ie.Busy = True) Or (m_ie.ReadyState <> READYSTATE_COMPLETE)
            Application.DoEvents()
        End While
        Thread.Sleep(100)
    End Sub

    Public Sub GotoUrl(ByVal url As String)
        m_ie.Navigate2(url) '必ずこれから始める
    End Sub


    Public Function gid(dom_id)
        gid = m_ie.Document.getElementById(dom_id)
    End Function
    Public Function gtn(parent, tag_name)
        gtn = parent.getElementsByTagName(tag_name)
    End Function
    '    Input.value=val
    Public Sub InputValue(dom_id, val)
        gid(dom_id).value = val
        Thread.Sleep(100)
    End Sub

    '    Input.click
    Public Sub clickSubmit(dom_id)
        gid(dom_id).Click()
        waitIE()
    End Sub

    ''' <summary>
    ''' Matches the image's Name attribute, not its id, and clicks only the first match; waitIE runs
    ''' even when nothing matched.
    ''' </summary>
    Public Sub clickImageButton(dom_id)
        Dim images = m_ie.Document.Images
        For i = 0 To images.length - 1
            If (images.Item(i).Name = dom_id) Then
                images.Item(i).Click()
                Exit For
            End If
        Next
        waitIE()
    End Sub

    '指定した要素を辿る
    Public Function domselec(ByVal arr)
        Dim i As Integer, Cont As Boolean, buf, ret
        Dim key As String

        ret = Nothing
        i = 0
        Cont = True
        buf = m_ie.Document
        Do While (Cont)
            If (arr(i) = "id") Then
                key = arr(i + 1)
                ret = buf.getElementById(key) 'document || div等
                i += 2
            ElseIf (arr(i) = "tag") Then
                Dim tag, index As String
                tag = arr(i + 1)
                index = arr(i + 2)
                ret = buf.getElementsByTagName(tag)(index)
                i += 3
            End If
            buf = ret
            If (i > UBound(arr)) Then
                Cont = False
            End If
        Loop

        domselec = buf
    End Function

    Public Sub clickIE(ByVal dom_id)
        gid(dom_id).Click()
        Thread.Sleep(100)
    End Sub

    Public Sub setCheckState(ByVal dom_id, ByVal checked)
        ' Clicking toggles the box, so it is clicked only when its current state differs from the
        ' requested one.
        If (Not (gid(dom_id).Checked = checked)) Then
            clickIE(dom_id)
        End If
    End Sub

    Public Sub selectByLabel(ByVal dom_id, ByVal label)
        Dim os

        If Len(label) < 1 Then
            Exit Sub
        End If

        os = gid(dom_id).Options

        ' Selects the first option whose displayed text matches exactly; an empty label already
        ' returned above.
        For i = 0 To os.Length - 1
            If os(i).innerText = label Then
                os(i).Selected = True
                Exit For
            End If
        Next
    End Sub


    Public Sub selectRadioByVal(ByVal post_name, ByVal value)
        Dim objs
        Dim Lt

        If Len(value) < 1 Then
            Exit Sub
        End If

        objs = m_ie.Document.getElementsByName(post_name)
        ' Every radio with a matching value is clicked, not just the first, and value is compared
        ' as a string.
        For Lt = 0 To objs.Length - 1
            If objs(Lt).value = CStr(value) Then
                objs(Lt).Click()
                Thread.Sleep(100)
            End If
        Next
    End Sub

    Public Sub clickHyperLink(ByVal value)
        Dim hyper_link

        ' Clicks the first link whose text matches exactly and does not wait for any resulting
        ' page load.
        For Each hyper_link In m_ie.Document.getElementsByTagName("a")
            If (hyper_link.innerText = value) Then
                hyper_link.Click()
                Exit For
            End If
        Next
    End Sub

End Module
