Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Compatibility

Namespace MTSample
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Dim at class level makes this and the following fields Private, and every handler on this
	''' form instance shares them, so one handle serves all API calls made from the form.
	''' </summary>
	Dim g_hMT As Integer 'Comports the pointer to MT data structure handler
	''' <summary>
	''' Short holds only -32768 to 32767, and Visual Basic checks integer overflow by default, so
	''' assigning a wider code that falls outside this range raises an OverflowException instead of
	''' storing it.
	''' </summary>
	Dim nErrCode As Short 'Comports error code if ErrMTInitEx() fails to initialize MT API DLL/occurs
	''' <summary>
	''' This one field is reused by every API call, so read it straight after each call, before the
	''' next call overwrites it.
	''' </summary>
	Dim nRet As Integer 'Comports common return status from MT API calls
    ''' <summary>
    ''' Each of these buffers is a single form-level field reused by every call of its kind, so a
    ''' later call replaces the values an earlier call left behind.
    ''' </summary>
    Dim temp As TEMPVAL 'A data structure to retrieve temperature values from MT API DLL

	Dim fan As FANSPEED 'A data structure to retrieve fan states from MT API DLL

	Dim volex As VOLTAGEEX 'A data structure to retrieve voltage ranges from MT API DLL

	Dim led As LEDSTATUS 'A data structure to retrieve LED states from MT API DLL

	Dim mon As MONITORPARAM 'A data structure retrieves health monitoring parameters such as Temperature, voltage, CPU usage and system up time and CPU utilization from MT API DLL

	Dim hCurWnd As Integer 'Comports the pointer to MT Demo main window
    Dim mstat As MTSTATUS 'A data structure to retrieve the overall system hardware health status from MT API DLL

	Dim sw_sts As SwitchStatus 'A data structure that retrieves the power switch on the FCC

#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' The Windows Forms Designer maintains the fields in this region, so rename, add or remove
	''' controls through the designer to keep its generated setup code in step with these
	''' declarations.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents BTN_GET_DCIN As System.Windows.Forms.Button
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
	Friend WithEvents BTN_GET_THERMTMP As System.Windows.Forms.Button
	Friend WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Frame14 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
	Friend WithEvents BTN_MONSTART As System.Windows.Forms.Button
	Friend WithEvents BTN_MONSTOP As System.Windows.Forms.Button
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label25 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents Scanning As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
#End Region 

End Class 
End Namespace
