Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.8.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\v11.0;AttachDbFilename=C:\syvero\data\org\Jurnal_org.mdf;Integ"& _ 
            "rated Security=True;Connect Timeout=30")>  _
        Public ReadOnly Property Jurnal_orgConnectionString() As String
            Get
                Return CType(Me("Jurnal_orgConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\v11.0;AttachDbFilename=C:\syvero\data\Nikkei.mdf;Integrated Sec"& _ 
            "urity=True;Connect Timeout=30")>  _
        Public ReadOnly Property NikkeiConnectionString() As String
            Get
                Return CType(Me("NikkeiConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\v11.0;AttachDbFilename=C:\syvero\data\ReziSyuusi.mdf;Integrate"& _ 
            "d Security=True;Connect Timeout=30")>  _
        Public ReadOnly Property ReziSyuusiConnectionString() As String
            Get
                Return CType(Me("ReziSyuusiConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MS UI Gothic, 18pt")>  _
        Public Property DM_Zip_Font() As Global.System.Drawing.Font
            Get
                Return CType(Me("DM_Zip_Font"),Global.System.Drawing.Font)
            End Get
            Set
                Me("DM_Zip_Font") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property DM_Add_Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("DM_Add_Col"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DM_Add_Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property DM_Zip_Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("DM_Zip_Col"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DM_Zip_Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property DM_Namae_Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("DM_Namae_Col"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DM_Namae_Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DM_Prin_Ptn() As Integer
            Get
                Return CType(Me("DM_Prin_Ptn"),Integer)
            End Get
            Set
                Me("DM_Prin_Ptn") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DM_prn_Paper() As String
            Get
                Return CType(Me("DM_prn_Paper"),String)
            End Get
            Set
                Me("DM_prn_Paper") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DM_PosX() As String
            Get
                Return CType(Me("DM_PosX"),String)
            End Get
            Set
                Me("DM_PosX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DM_PosY() As String
            Get
                Return CType(Me("DM_PosY"),String)
            End Get
            Set
                Me("DM_PosY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DM_prn_Name() As String
            Get
                Return CType(Me("DM_prn_Name"),String)
            End Get
            Set
                Me("DM_prn_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Setting() As String
            Get
                Return CType(Me("Setting"),String)
            End Get
            Set
                Me("Setting") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Rezi_prt_Name() As String
            Get
                Return CType(Me("Rezi_prt_Name"),String)
            End Get
            Set
                Me("Rezi_prt_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Rezi_prn_size() As String
            Get
                Return CType(Me("Rezi_prn_size"),String)
            End Get
            Set
                Me("Rezi_prn_size") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("One")>  _
        Public Property ComStopBits() As Global.System.IO.Ports.StopBits
            Get
                Return CType(Me("ComStopBits"),Global.System.IO.Ports.StopBits)
            End Get
            Set
                Me("ComStopBits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("7")>  _
        Public Property ComDatabits() As String
            Get
                Return CType(Me("ComDatabits"),String)
            End Get
            Set
                Me("ComDatabits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("None")>  _
        Public Property ComParity() As Global.System.IO.Ports.Parity
            Get
                Return CType(Me("ComParity"),Global.System.IO.Ports.Parity)
            End Get
            Set
                Me("ComParity") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9600")>  _
        Public Property ComBoudRate() As String
            Get
                Return CType(Me("ComBoudRate"),String)
            End Get
            Set
                Me("ComBoudRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Com1")>  _
        Public Property ComPortName() As String
            Get
                Return CType(Me("ComPortName"),String)
            End Get
            Set
                Me("ComPortName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("None")>  _
        Public Property ComHandShake() As Global.System.IO.Ports.Handshake
            Get
                Return CType(Me("ComHandShake"),Global.System.IO.Ports.Handshake)
            End Get
            Set
                Me("ComHandShake") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DMSpan1() As String
            Get
                Return CType(Me("DMSpan1"),String)
            End Get
            Set
                Me("DMSpan1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DMSpan2() As String
            Get
                Return CType(Me("DMSpan2"),String)
            End Get
            Set
                Me("DMSpan2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DMDay1() As String
            Get
                Return CType(Me("DMDay1"),String)
            End Get
            Set
                Me("DMDay1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DMDay2() As String
            Get
                Return CType(Me("DMDay2"),String)
            End Get
            Set
                Me("DMDay2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DM_B_Month1() As String
            Get
                Return CType(Me("DM_B_Month1"),String)
            End Get
            Set
                Me("DM_B_Month1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DM_B_Day1() As String
            Get
                Return CType(Me("DM_B_Day1"),String)
            End Get
            Set
                Me("DM_B_Day1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DM_B_Month2() As String
            Get
                Return CType(Me("DM_B_Month2"),String)
            End Get
            Set
                Me("DM_B_Month2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DM_B_Day2() As String
            Get
                Return CType(Me("DM_B_Day2"),String)
            End Get
            Set
                Me("DM_B_Day2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property DM_AddNamaePos() As Integer
            Get
                Return CType(Me("DM_AddNamaePos"),Integer)
            End Get
            Set
                Me("DM_AddNamaePos") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\v11.0;AttachDbFilename=C:\syvero\data\Reservation.mdf;Integrate"& _ 
            "d Security=True;Connect Timeout=30")>  _
        Public ReadOnly Property ReservationConnectionString() As String
            Get
                Return CType(Me("ReservationConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9")>  _
        Public Property Reserv_Open() As String
            Get
                Return CType(Me("Reserv_Open"),String)
            End Get
            Set
                Me("Reserv_Open") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("17")>  _
        Public Property Reserv_Close() As String
            Get
                Return CType(Me("Reserv_Close"),String)
            End Get
            Set
                Me("Reserv_Close") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("60")>  _
        Public Property Reserv_Span() As String
            Get
                Return CType(Me("Reserv_Span"),String)
            End Get
            Set
                Me("Reserv_Span") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\v11.0;AttachDbFilename=C:\syvero\data\Reserv\SetWeeklyWorkingHo"& _ 
            "ur.mdf;Integrated Security=True;Connect Timeout=30")>  _
        Public ReadOnly Property SetWeeklyWorkingHourConnectionString() As String
            Get
                Return CType(Me("SetWeeklyWorkingHourConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Font_ADD() As Global.System.Drawing.Font
            Get
                Return CType(Me("Font_ADD"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Font_ADD") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Font_Name() As Global.System.Drawing.Font
            Get
                Return CType(Me("Font_Name"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Font_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Denomination_prn_Paper() As String
            Get
                Return CType(Me("Denomination_prn_Paper"),String)
            End Get
            Set
                Me("Denomination_prn_Paper") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Denomination_prn_Name() As String
            Get
                Return CType(Me("Denomination_prn_Name"),String)
            End Get
            Set
                Me("Denomination_prn_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SQLEXPRESS01")>  _
        Public Property SQLName() As String
            Get
                Return CType(Me("SQLName"),String)
            End Get
            Set
                Me("SQLName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property Anbun() As String
            Get
                Return CType(Me("Anbun"),String)
            End Get
            Set
                Me("Anbun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Syuukei_prn_Paper() As String
            Get
                Return CType(Me("Syuukei_prn_Paper"),String)
            End Get
            Set
                Me("Syuukei_prn_Paper") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Syuukei_prn_Name() As String
            Get
                Return CType(Me("Syuukei_prn_Name"),String)
            End Get
            Set
                Me("Syuukei_prn_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MS UI Gothic, 8.25pt")>  _
        Public Property Font_Raiten() As Global.System.Drawing.Font
            Get
                Return CType(Me("Font_Raiten"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Font_Raiten") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DM_Raiten_Col() As Global.System.Drawing.Color
            Get
                Return CType(Me("DM_Raiten_Col"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DM_Raiten_Col") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DM_SpanView() As Boolean
            Get
                Return CType(Me("DM_SpanView"),Boolean)
            End Get
            Set
                Me("DM_SpanView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nikkei_prn_Name() As String
            Get
                Return CType(Me("Nikkei_prn_Name"),String)
            End Get
            Set
                Me("Nikkei_prn_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Nikkei_prn_Paper() As String
            Get
                Return CType(Me("Nikkei_prn_Paper"),String)
            End Get
            Set
                Me("Nikkei_prn_Paper") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Mail_SMTP() As String
            Get
                Return CType(Me("Mail_SMTP"),String)
            End Get
            Set
                Me("Mail_SMTP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Mail_Port() As String
            Get
                Return CType(Me("Mail_Port"),String)
            End Get
            Set
                Me("Mail_Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Mail_User() As String
            Get
                Return CType(Me("Mail_User"),String)
            End Get
            Set
                Me("Mail_User") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Mail_Pass() As String
            Get
                Return CType(Me("Mail_Pass"),String)
            End Get
            Set
                Me("Mail_Pass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Mail_MyMail() As String
            Get
                Return CType(Me("Mail_MyMail"),String)
            End Get
            Set
                Me("Mail_MyMail") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AppDir() As String
            Get
                Return CType(Me("AppDir"),String)
            End Get
            Set
                Me("AppDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ReVisitRate_Prn_Paper() As String
            Get
                Return CType(Me("ReVisitRate_Prn_Paper"),String)
            End Get
            Set
                Me("ReVisitRate_Prn_Paper") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ReVisitRate_Prn_Name() As String
            Get
                Return CType(Me("ReVisitRate_Prn_Name"),String)
            End Get
            Set
                Me("ReVisitRate_Prn_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackUpDir() As String
            Get
                Return CType(Me("BackUpDir"),String)
            End Get
            Set
                Me("BackUpDir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Kanakey() As Boolean
            Get
                Return CType(Me("Kanakey"),Boolean)
            End Get
            Set
                Me("Kanakey") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PassWord() As String
            Get
                Return CType(Me("PassWord"),String)
            End Get
            Set
                Me("PassWord") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Rezi_PosX() As String
            Get
                Return CType(Me("Rezi_PosX"),String)
            End Get
            Set
                Me("Rezi_PosX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Rezi_PosY() As String
            Get
                Return CType(Me("Rezi_PosY"),String)
            End Get
            Set
                Me("Rezi_PosY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Card_Num_Font() As Global.System.Drawing.Font
            Get
                Return CType(Me("Card_Num_Font"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Card_Num_Font") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Card_Name_Font() As Global.System.Drawing.Font
            Get
                Return CType(Me("Card_Name_Font"),Global.System.Drawing.Font)
            End Get
            Set
                Me("Card_Name_Font") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Card_PrnPosY() As Integer
            Get
                Return CType(Me("Card_PrnPosY"),Integer)
            End Get
            Set
                Me("Card_PrnPosY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Card_PrnPosX() As Integer
            Get
                Return CType(Me("Card_PrnPosX"),Integer)
            End Get
            Set
                Me("Card_PrnPosX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Card_PosX() As String
            Get
                Return CType(Me("Card_PosX"),String)
            End Get
            Set
                Me("Card_PosX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Card_PosY() As String
            Get
                Return CType(Me("Card_PosY"),String)
            End Get
            Set
                Me("Card_PosY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Card_M_Top() As String
            Get
                Return CType(Me("Card_M_Top"),String)
            End Get
            Set
                Me("Card_M_Top") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Card_M_Left() As String
            Get
                Return CType(Me("Card_M_Left"),String)
            End Get
            Set
                Me("Card_M_Left") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Card_M_Right() As String
            Get
                Return CType(Me("Card_M_Right"),String)
            End Get
            Set
                Me("Card_M_Right") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Card_M_Buttom() As String
            Get
                Return CType(Me("Card_M_Buttom"),String)
            End Get
            Set
                Me("Card_M_Buttom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Card_prn_Name() As String
            Get
                Return CType(Me("Card_prn_Name"),String)
            End Get
            Set
                Me("Card_prn_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Card_prn_Paper() As String
            Get
                Return CType(Me("Card_prn_Paper"),String)
            End Get
            Set
                Me("Card_prn_Paper") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("日本語")>  _
        Public Property Language() As String
            Get
                Return CType(Me("Language"),String)
            End Get
            Set
                Me("Language") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProcessPriority() As String
            Get
                Return CType(Me("ProcessPriority"),String)
            End Get
            Set
                Me("ProcessPriority") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EDISONID() As String
            Get
                Return CType(Me("EDISONID"),String)
            End Get
            Set
                Me("EDISONID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EDISONPass() As String
            Get
                Return CType(Me("EDISONPass"),String)
            End Get
            Set
                Me("EDISONPass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SALONBORDID() As String
            Get
                Return CType(Me("SALONBORDID"),String)
            End Get
            Set
                Me("SALONBORDID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SALONBORDPass() As String
            Get
                Return CType(Me("SALONBORDPass"),String)
            End Get
            Set
                Me("SALONBORDPass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Yoyaku_MailAdd() As String
            Get
                Return CType(Me("Yoyaku_MailAdd"),String)
            End Get
            Set
                Me("Yoyaku_MailAdd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Yoyaku_Pass() As String
            Get
                Return CType(Me("Yoyaku_Pass"),String)
            End Get
            Set
                Me("Yoyaku_Pass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("pop.gmail.com")>  _
        Public Property Yoyaku_Server() As String
            Get
                Return CType(Me("Yoyaku_Server"),String)
            End Get
            Set
                Me("Yoyaku_Server") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("995")>  _
        Public Property Yoyaku_Port() As String
            Get
                Return CType(Me("Yoyaku_Port"),String)
            End Get
            Set
                Me("Yoyaku_Port") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Yoyaku_Mail_Del() As Boolean
            Get
                Return CType(Me("Yoyaku_Mail_Del"),Boolean)
            End Get
            Set
                Me("Yoyaku_Mail_Del") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RESERVAID() As String
            Get
                Return CType(Me("RESERVAID"),String)
            End Get
            Set
                Me("RESERVAID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RESERVIAPass() As String
            Get
                Return CType(Me("RESERVIAPass"),String)
            End Get
            Set
                Me("RESERVIAPass") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FirstTime() As Boolean
            Get
                Return CType(Me("FirstTime"),Boolean)
            End Get
            Set
                Me("FirstTime") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Carte.My.MySettings
            Get
                Return Global.Carte.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
