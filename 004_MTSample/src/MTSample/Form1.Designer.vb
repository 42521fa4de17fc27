Namespace MTSample
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' The constructor must call InitializeComponent after MyBase.New. Any code that reads the
	''' controls belongs after that call.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed objects such as the component container are touched only on an explicit Dispose.
		' When Disposing is False the call comes from finalization, where those objects may
		' already be collected.
		If Disposing Then
			' components is Nothing when the designer added no non-visual components, so it is
			' checked before being disposed.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs on both paths so the base form always releases its window handle and its own
		' resources, even when called from the finalizer.
		MyBase.Dispose(Disposing)
	End Sub
	''' <summary>
	''' WithEvents lets handlers attach through Handles clauses. Assigning another control to one of
	''' these fields moves those handlers to the new control. Every field stays Nothing until
	''' InitializeComponent runs, so no handler can fire before then.
	''' </summary>
	Public WithEvents BTN_OPEN As System.Windows.Forms.Button
	Public WithEvents BTN_CLOSE As System.Windows.Forms.Button
	Public WithEvents Frame13 As System.Windows.Forms.GroupBox
	Public WithEvents LOG_LIST As System.Windows.Forms.ListView
	Public WithEvents BTN_GET_LOG As System.Windows.Forms.Button
	Public WithEvents Frame17 As System.Windows.Forms.GroupBox
	Public WithEvents BTN_GET_SW_STS As System.Windows.Forms.Button
	Public WithEvents STC_SW_STS_RETURN As System.Windows.Forms.Label
	Public WithEvents Frame21 As System.Windows.Forms.GroupBox
	Public WithEvents COMBO_LED As System.Windows.Forms.ComboBox
	Public WithEvents BTN_SET_LED As System.Windows.Forms.Button
	Public WithEvents BTN_GET_LED As System.Windows.Forms.Button
	Public WithEvents STC_LED2 As System.Windows.Forms.Label
	Public WithEvents STC_LED1 As System.Windows.Forms.Label
	Public WithEvents STC_SLED As System.Windows.Forms.Label
	Public WithEvents Frame20 As System.Windows.Forms.GroupBox
	Public WithEvents BTN_GET_FAN As System.Windows.Forms.Button
	Public WithEvents STC_FAN2 As System.Windows.Forms.Label
	Public WithEvents STC_FAN1 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents BTN_GET_TMP As System.Windows.Forms.Button
	Public WithEvents Label40 As System.Windows.Forms.Label
	Public WithEvents Label39 As System.Windows.Forms.Label
	Public WithEvents STC_CPUTEMP As System.Windows.Forms.Label
	Public WithEvents STC_MBTEMP As System.Windows.Forms.Label
	Public WithEvents Frame16 As System.Windows.Forms.GroupBox
	Public WithEvents BTN_GET_VLT As System.Windows.Forms.Button
	Public WithEvents STC_V15 As System.Windows.Forms.Label
	Public WithEvents Label43 As System.Windows.Forms.Label
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents STC_V33 As System.Windows.Forms.Label
	Public WithEvents STC_V5 As System.Windows.Forms.Label
	Public WithEvents STC_V12 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents STC_V5SB As System.Windows.Forms.Label
	Public WithEvents Label38 As System.Windows.Forms.Label
	Public WithEvents Frame11 As System.Windows.Forms.GroupBox
	Public WithEvents Frame15 As System.Windows.Forms.GroupBox
	Public WithEvents STC_RETURN As System.Windows.Forms.Label
	Public WithEvents Frame12 As System.Windows.Forms.GroupBox
	Public WithEvents BTN_GET_ERROR As System.Windows.Forms.Button
	Public WithEvents STC_ERRVAL As System.Windows.Forms.Label
	Public WithEvents Label41 As System.Windows.Forms.Label
	Public WithEvents Frame19 As System.Windows.Forms.GroupBox
	Public WithEvents BTN_SETEVT As System.Windows.Forms.Button
	Public WithEvents CHK_EVTLOG As System.Windows.Forms.CheckBox
	Public WithEvents CHK_EVTMSG As System.Windows.Forms.CheckBox
	Public WithEvents EDIT_DCINUTH As System.Windows.Forms.TextBox
	Public WithEvents EDIT_DCINLTH As System.Windows.Forms.TextBox
	Public WithEvents CHK_EVTDCIN As System.Windows.Forms.CheckBox
	Public WithEvents EDIT_T3UTH As System.Windows.Forms.TextBox
	Public WithEvents EDIT_T3LTH As System.Windows.Forms.TextBox
	Public WithEvents EDIT_T2UTH As System.Windows.Forms.TextBox
	Public WithEvents EDIT_T2LTH As System.Windows.Forms.TextBox
	Public WithEvents EDIT_T1UTH As System.Windows.Forms.TextBox
	Public WithEvents EDIT_T1LTH As System.Windows.Forms.TextBox
	Public WithEvents CHK_THERM As System.Windows.Forms.CheckBox
	Public WithEvents Label42 As System.Windows.Forms.Label
	Public WithEvents LTh As System.Windows.Forms.Label
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Label34 As System.Windows.Forms.Label
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents Frame18 As System.Windows.Forms.GroupBox
#End Region 
End Class
End Namespace
