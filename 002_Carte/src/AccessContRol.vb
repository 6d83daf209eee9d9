' Main reads the configured application directory, grants the BUILTIN\Administrators group
' take-ownership and change-permissions rights on it, makes that group its owner, and only then
' starts the カルテ form. The ACL is read once and then changed and written back in two steps.
Imports System.IO
Imports System.Security.Principal
Imports System.Security.AccessControl

Module AccessContRol

    Public Sub Main()

        ' An empty AppDir setting ends Main at once, so the ACL is never touched and the form
        ' never opens.
        If (Len(My.Settings.AppDir) = 0) Then
            Exit Sub
        End If

        '実行ファイルのパスを取得する
        Dim execyc As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(My.Settings.AppDir)

        'ディレクトリのアクセス制御リスト (ACL) の情報を取得する
        Dim dir_acl = execyc.GetAccessControl()


        '                         appcontrol /r
        '///////////////////////////////////////////////////////////////////////////
        '///////////////////////////////////////////////////////////////////////////


        Dim cont_str As String = "BUILTIN\Administrators"
        Dim identity As IdentityReference = New NTAccount(cont_str)
        ' 新しいアクセス コントロール アクセスルールを作成する
        Dim accessRule = New FileSystemAccessRule(identity, FileSystemRights.TakeOwnership Or FileSystemRights.ChangePermissions, AccessControlType.Allow)

        '新しい所有者を設定する
        dir_acl.AddAccessRule(accessRule)
        ' The ACL is written once with the new allow rule, then written again after the owner is
        ' set, so the owner change goes out in its own write.
        execyc.SetAccessControl(dir_acl)
        dir_acl.SetOwner(identity)
        'ディレクトリのアクセス制御リスト (ACL) の情報を設定する
        execyc.SetAccessControl(dir_acl)

        '                         appcontrol /r
        '///////////////////////////////////////////////////////////////////////////
        '///////////////////////////////////////////////////////////////////////////

        Application.Run(カルテ)
    End Sub
End Module
