' Holds the application's shared state as public module fields: folder paths, SQL Server
' connection-string pieces, running totals, fixed-size arrays, layout sizes and UI flags.
' Initializers run in declaration order, so a field can only build on fields declared above it.
' Each string initializer copies the value it reads at that moment. SQL_FN_Jur_Dir therefore keeps
' JurnalDir's initial empty value, and later assignments to JurnalDir do not reach it.
Option Explicit On

Module M_設定
    Public SAB As Boolean = True
    ''' <summary>
    ''' Prefixing ".\" makes a local-machine named-instance data source, so a setting value of "X"
    ''' yields ".\X".
    ''' </summary>
    Public SQLName As String = ".\" & My.Settings.SQLName
    Public AppDir As String = ""
    Public SetteiDir As String = ""
    Public MailDir As String = ""
    Public JurnalDir As String = ""
    Public PaymentDir As String = ""
    Public DenomiDir As String = ""
    Public ReservDir As String = ""
    Public RestoreDir As String = ""
    Public OrgDir As String = ""
    Public PicDir As String = ""
    ''' <summary>
    ''' Reads My.Settings.AppDir, not the AppDir field above, which is still empty here. A full
    ''' string is this prefix, then a database file name, then SQL_FN_Ext or SQL_FN_Ext_UserInst,
    ''' giving "...AttachDbFilename=&lt;settings dir&gt;\&lt;name&gt;.mdf;Integrated
    ''' Security=True;...".
    ''' </summary>
    Public SQL_FN_Dir As String = "Data Source=" & SQLName & ";AttachDbFilename=" & My.Settings.AppDir & "\"
    Public SQL_FN_Jur_Dir As String = JurnalDir
    Public SQL_FN_Ext As String = ".mdf;Integrated Security=True;Connect Timeout=30"
    ''' <summary>
    ''' Differs from SQL_FN_Ext by a 10-second rather than 30-second connect timeout and by
    ''' requesting a SQL Server user instance.
    ''' </summary>
    Public SQL_FN_Ext_UserInst As String = ".mdf;Integrated Security=True;Connect Timeout=10;User Instance=True;"
    ''' <summary>
    ''' Read from the saved settings, as the SQLName field is.
    ''' </summary>
    Public SqlServiceName As String = My.Settings.SQLName
    Public Server_Retry As Integer = 1
    Public Server_Close_Flag As Boolean
    Public MaxNum As Integer = 20000
    Public NoLicenceMaxNum As Integer = 20000
    Public TextChangeFlag As Boolean
    Public RetryCount As Integer = 0
    Public KensakuMode As Integer = 0
    Public KaikeiKoumokuMax As Integer = 30
    Public ReziTblMax As Integer = 10
    Public dataPermLeft As Integer
    Public dataPermTop As Integer
    Public dataColLeft As Integer
    Public dataColTop As Integer
    Public KingakuArea As Integer = 3
    Public DGV_GyouMax As Integer = 25
    Public RetuMAx As Integer = 30
    Public lbl_Height As Integer = 18
    Public PWD As String = "<PWD>"
    Public dataPermWidth As Integer = 275
    Public dataColWidth As Integer = 275
    Public SouGoukei As Integer = 0
    Public SouSyuunyuu As Integer = 0
    Public SouSisyutu As Integer = 0
    Public DaySouGoukei As Integer = 0
    Public DaySouSyuunyuu As Integer = 0
    Public DaySouSisyutu As Integer = 0
    ''' <summary>
    ''' A VB array bound of 31 gives 32 elements, indices 0 to 31, and the same holds for the two
    ''' arrays below.
    ''' </summary>
    Public Nikkei(31) As Object
    Public Syuunyuu(31) As Object
    Public Sisyutu(31) As Object
    Public Errcount As Integer = 0
    ''' <summary>
    ''' Bound 30 gives 31 elements, indices 0 to 30, which matches the value 30 held by
    ''' KaikeiKoumokuMax and RetuMAx.
    ''' </summary>
    Public ReziKoumoku(30) As Object
    Public ReziSyubetu(30) As String
    Public ReziSezyutuZikan(30) As String
    Public SezyutuZikan As String = ""
    Public YoyakuMail As String = ""
    Public YoyakuSpanTime As Integer = 0
    Public Teikyuu As Integer = 0
    Public pswd As String = "<pswd>"
    Public pswd1 As String = "<pswd1>"
    Public M_SubJect As String = ""
    Public M_Body As String = ""
    Public MailType As String = ""
    Public tmpDgvWidth As Integer = 0
    Public tmpDgvLeft As Integer = 0
    Public PBNum As Integer = 0
    Public PBIndex As Integer = 0
    Public memoryImage As Bitmap
    Public frgRireki As Boolean = False
    Public PB_Top As Integer = 504
    Public Mess As String = ""
    Public inp顧客_番地_Focus As Boolean = False
    Public Stuff(30) As String
    Public EdiID(30) As String
    Public WebDocumentCompleted As Boolean = False
    Public WebErr As Integer = 0
    ''' <summary>
    ''' Names a character set that .NET's Encoding.GetEncoding recognizes.
    ''' </summary>
    Public cset As String = "ISO-2022-JP"
    Public frgYoyakuView As Boolean = False
    Public SBYoyakuNum As String = ""
    Public last_SeiKAna As String = ""
    Public last_Meikana As String = ""
    Public ClickEnabled As Boolean = True
    Public WebNavigate As String = ""
    ''' <summary>
    ''' Module fields declared without As are typed Object even where local type inference is
    ''' enabled. This field and the four below hold boxed or late-bound values.
    ''' </summary>
    Public SyouhiZei
    Public LoginEnabled = False
    Public RecKaikeiDataFlag = False
    ''' <summary>
    ''' Resources are loaded once, when the module is first initialized.
    ''' </summary>
    Public Ggray_Rev = My.Resources.ggray_revev
    Public Ggray = My.Resources.ggray
    Public TmpDataT As String
    Public TmpKouho As String
    Public 退避テキスト As String
    Public 退避候補 As String
    Public 退避DGV行数 As String
    ''' <summary>
    ''' Captured once at initialization, so later changes to the primary screen's working area are
    ''' not reflected.
    ''' </summary>
    Public Rect As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
    Public BTNname As ToolStripButton
    Public BTN_Blink As Boolean
    Public KeyPool As String
    Public Me_Top As Integer
    Public MeHeight As Integer
    Public MdiParentWidthMax As Integer = 1440
    Public MdiParentHeightMax As Integer = 895
    Public SizeMovingSpeed As Integer = 10
    Public MovingSpeed As Integer = 10
    Public PriorityClass As System.Diagnostics.ProcessPriorityClass
    Public inpレジ_KeyPress_Enabled As Boolean
    Public NoSQLServer As Boolean = False
    Public JpgDir As String
    Public CutJpgDir As String
    Public PrmJpgDir As String
    Public ClrJpgDir As String
End Module
