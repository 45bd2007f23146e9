Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DDHISTORY() As String
            Get
                Return CType(Me("DDHISTORY"), String)
            End Get
            Set(ByVal value As String)
                Me("DDHISTORY") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SDHISTORY() As String
            Get
                Return CType(Me("SDHISTORY"), String)
            End Get
            Set(ByVal value As String)
                Me("SDHISTORY") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FILTERHISTORY() As String
            Get
                Return CType(Me("FILTERHISTORY"), String)
            End Get
            Set(ByVal value As String)
                Me("FILTERHISTORY") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UNDOLIST() As String
            Get
                Return CType(Me("UNDOLIST"), String)
            End Get
            Set(ByVal value As String)
                Me("UNDOLIST") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property DirHL() As Integer
            Get
                Return CType(Me("DirHL"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DirHL") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("PaleVioletRed")> _
        Public Property ERRORCOLOR() As Global.System.Drawing.Color
            Get
                Return CType(Me("ERRORCOLOR"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ERRORCOLOR") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property FILEMODE() As Boolean
            Get
                Return CType(Me("FILEMODE"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FILEMODE") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property FOLDERMODE() As Boolean
            Get
                Return CType(Me("FOLDERMODE"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FOLDERMODE") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IMANEXPERT() As Boolean
            Get
                Return CType(Me("IMANEXPERT"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IMANEXPERT") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LOGATTRIBUTECHANGES() As Boolean
            Get
                Return CType(Me("LOGATTRIBUTECHANGES"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LOGATTRIBUTECHANGES") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LOGFILEERRORS() As Boolean
            Get
                Return CType(Me("LOGFILEERRORS"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LOGFILEERRORS") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LOGFILERENAMES() As Boolean
            Get
                Return CType(Me("LOGFILERENAMES"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LOGFILERENAMES") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LOGDRAGDROP() As Boolean
            Get
                Return CType(Me("LOGDRAGDROP"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LOGDRAGDROP") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LOGFILENAME() As String
            Get
                Return CType(Me("LOGFILENAME"), String)
            End Get
            Set(ByVal value As String)
                Me("LOGFILENAME") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")> _
        Public Property Listview1forecolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Listview1forecolor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Listview1forecolor") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("WindowText")> _
        Public Property Listview2forecolor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Listview2forecolor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Listview2forecolor") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property MAINTAINLOGFILE() As Boolean
            Get
                Return CType(Me("MAINTAINLOGFILE"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MAINTAINLOGFILE") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PANEL1ON() As Boolean
            Get
                Return CType(Me("PANEL1ON"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PANEL1ON") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property TREEVIEWON() As Boolean
            Get
                Return CType(Me("TREEVIEWON"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TREEVIEWON") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("198")> _
        Public Property SPLITTER1DISTANCE() As Integer
            Get
                Return CType(Me("SPLITTER1DISTANCE"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SPLITTER1DISTANCE") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property Serviceticktimervalue() As Integer
            Get
                Return CType(Me("Serviceticktimervalue"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Serviceticktimervalue") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10")> _
        Public Property currentmonitorseconds() As Integer
            Get
                Return CType(Me("currentmonitorseconds"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("currentmonitorseconds") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property autosavecurrentsettings() As Boolean
            Get
                Return CType(Me("autosavecurrentsettings"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("autosavecurrentsettings") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property copysourcedirtextstring() As String
            Get
                Return CType(Me("copysourcedirtextstring"), String)
            End Get
            Set(ByVal value As String)
                Me("copysourcedirtextstring") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property destinationdirsenttoservice() As String
            Get
                Return CType(Me("destinationdirsenttoservice"), String)
            End Get
            Set(ByVal value As String)
                Me("destinationdirsenttoservice") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sourcedirsenttoservice() As String
            Get
                Return CType(Me("sourcedirsenttoservice"), String)
            End Get
            Set(ByVal value As String)
                Me("sourcedirsenttoservice") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("64, 64")> _
        Public Property fileimagesize() As Global.System.Drawing.Size
            Get
                Return CType(Me("fileimagesize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("fileimagesize") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("498, 676")> _
        Public Property formsize() As Global.System.Drawing.Size
            Get
                Return CType(Me("formsize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("formsize") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property form2sizelocked() As Boolean
            Get
                Return CType(Me("form2sizelocked"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("form2sizelocked") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("123456")> _
        Public Property listview1shownheaders() As String
            Get
                Return CType(Me("listview1shownheaders"), String)
            End Get
            Set(ByVal value As String)
                Me("listview1shownheaders") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("123456")> _
        Public Property listview2shownheaders() As String
            Get
                Return CType(Me("listview2shownheaders"), String)
            End Get
            Set(ByVal value As String)
                Me("listview2shownheaders") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")> _
        Public Property listviewdefaultfont() As Global.System.Drawing.Font
            Get
                Return CType(Me("listviewdefaultfont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("listviewdefaultfont") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")> _
        Public Property listviewfont() As Global.System.Drawing.Font
            Get
                Return CType(Me("listviewfont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("listviewfont") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property logserviceinfotofile() As Boolean
            Get
                Return CType(Me("logserviceinfotofile"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("logserviceinfotofile") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property servicelogfilename() As String
            Get
                Return CType(Me("servicelogfilename"), String)
            End Get
            Set(ByVal value As String)
                Me("servicelogfilename") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property quickrenameallfilesdefault() As Boolean
            Get
                Return CType(Me("quickrenameallfilesdefault"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("quickrenameallfilesdefault") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property quickrenameselectedfilesdefault() As Boolean
            Get
                Return CType(Me("quickrenameselectedfilesdefault"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("quickrenameselectedfilesdefault") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property quickrenamenevergiveup() As Boolean
            Get
                Return CType(Me("quickrenamenevergiveup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("quickrenamenevergiveup") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property RenamerOpacity() As Integer
            Get
                Return CType(Me("RenamerOpacity"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RenamerOpacity") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property showdestinationpanel() As Boolean
            Get
                Return CType(Me("showdestinationpanel"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showdestinationpanel") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property showfilelistgridlines() As Boolean
            Get
                Return CType(Me("showfilelistgridlines"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showfilelistgridlines") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property showhiddenitems() As Boolean
            Get
                Return CType(Me("showhiddenitems"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showhiddenitems") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property showsystemitems() As Boolean
            Get
                Return CType(Me("showsystemitems"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showsystemitems") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property showmonitorfolderlists() As Boolean
            Get
                Return CType(Me("showmonitorfolderlists"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showmonitorfolderlists") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property showmonitorlog() As Boolean
            Get
                Return CType(Me("showmonitorlog"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showmonitorlog") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property showquickrenameoptions() As Boolean
            Get
                Return CType(Me("showquickrenameoptions"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showquickrenameoptions") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property showtips() As Boolean
            Get
                Return CType(Me("showtips"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showtips") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property userknowsaboutdirectorymonitor() As Boolean
            Get
                Return CType(Me("userknowsaboutdirectorymonitor"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("userknowsaboutdirectorymonitor") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property userknowsaboutreplacingfilename() As Boolean
            Get
                Return CType(Me("userknowsaboutreplacingfilename"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("userknowsaboutreplacingfilename") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property loadsettingsfileatstartup() As Boolean
            Get
                Return CType(Me("loadsettingsfileatstartup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("loadsettingsfileatstartup") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property savesettingstofileonshutdown() As Boolean
            Get
                Return CType(Me("savesettingstofileonshutdown"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("savesettingstofileonshutdown") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property settingsfiletoloadatstartup() As String
            Get
                Return CType(Me("settingsfiletoloadatstartup"), String)
            End Get
            Set(ByVal value As String)
                Me("settingsfiletoloadatstartup") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Personal Renamer")> _
        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1.0.0.0")> _
        Public Property Version() As String
            Get
                Return CType(Me("Version"), String)
            End Get
            Set(ByVal value As String)
                Me("Version") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Personal_Renamer.My.MySettings
            Get
                Return Global.Personal_Renamer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
