Namespace My

	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"), _
	 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
	Partial Friend NotInheritable Class MySettings
		Inherits Global.System.Configuration.ApplicationSettingsBase

		Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
		Private Shared addedHandler As Boolean

		Private Shared addedHandlerLockObject As New Object

		<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
		Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
			If My.Application.SaveMySettingsOnExit Then
				My.Settings.Save()
			End If
		End Sub
#End Region

		Public Shared ReadOnly Property [Default]() As MySettings
			Get
				If Not addedHandler Then
					SyncLock addedHandlerLockObject
						If Not addedHandler Then
							AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
							addedHandler = True
						End If
					End SyncLock
				End If
				Return defaultInstance
			End Get
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("1")> _
		Public Property cex() As Double
			Get
				Return CType(Me("cex"), Double)
			End Get
			Set(ByVal value As Double)
				Me("cex") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("black")> _
		Public Property fitcol() As String
			Get
				Return CType(Me("fitcol"), String)
			End Get
			Set(ByVal value As String)
				Me("fitcol") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("black")> _
		Public Property CIcol() As String
			Get
				Return CType(Me("CIcol"), String)
			End Get
			Set(ByVal value As String)
				Me("CIcol") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("black")> _
		Public Property textcol() As String
			Get
				Return CType(Me("textcol"), String)
			End Get
			Set(ByVal value As String)
				Me("textcol") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("1")> _
		Public Property xaxis() As String
			Get
				Return CType(Me("xaxis"), String)
			End Get
			Set(ByVal value As String)
				Me("xaxis") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("1")> _
		Public Property dcex() As String
			Get
				Return CType(Me("dcex"), String)
			End Get
			Set(ByVal value As String)
				Me("dcex") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("black")> _
		Public Property dfitcol() As String
			Get
				Return CType(Me("dfitcol"), String)
			End Get
			Set(ByVal value As String)
				Me("dfitcol") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("black")> _
		Public Property dCIcol() As String
			Get
				Return CType(Me("dCIcol"), String)
			End Get
			Set(ByVal value As String)
				Me("dCIcol") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("black")> _
		Public Property dtextcol() As String
			Get
				Return CType(Me("dtextcol"), String)
			End Get
			Set(ByVal value As String)
				Me("dtextcol") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("1")> _
		Public Property dxaxis() As String
			Get
				Return CType(Me("dxaxis"), String)
			End Get
			Set(ByVal value As String)
				Me("dxaxis") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("95")> _
		Public Property reflevel() As String
			Get
				Return CType(Me("reflevel"), String)
			End Get
			Set(ByVal value As String)
				Me("reflevel") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("95")> _
		Public Property dreflevel() As String
			Get
				Return CType(Me("dreflevel"), String)
			End Get
			Set(ByVal value As String)
				Me("dreflevel") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("False")> _
		Public Property ital() As Boolean
			Get
				Return CType(Me("ital"), Boolean)
			End Get
			Set(ByVal value As Boolean)
				Me("ital") = value
			End Set
		End Property

		<Global.System.Configuration.UserScopedSettingAttribute(), _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
		 Global.System.Configuration.DefaultSettingValueAttribute("False")> _
		Public Property dital() As Boolean
			Get
				Return CType(Me("dital"), Boolean)
			End Get
			Set(ByVal value As Boolean)
				Me("dital") = value
			End Set
		End Property
	End Class
End Namespace

Namespace My

	<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
	Friend Module MySettingsProperty

		<Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
		Friend ReadOnly Property Settings() As Global.WindowsApplication1.My.MySettings
			Get
				Return Global.WindowsApplication1.My.MySettings.Default
			End Get
		End Property
	End Module
End Namespace
