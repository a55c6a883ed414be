' Declares the controls, compile-time switches, server addresses and mutable state shared across a
' Windows Forms window with text boxes for color, name, RI, SG, hardness, birefringence and
' family. Most behavior choices are Const values, so they are fixed when the program is built. The
' Private fields hold run state for update checks, worker threads, a database query, checkbox
' layout and a USB HID command exchange. No method is declared here, so every field starts at its
' type's default value.
Imports System.Drawing.Color
Imports System.Data.OleDb
Imports System.Deployment
Imports System.Deployment.Application
Imports System.Threading
Imports System
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach handlers through Handles clauses, and assigning
    ''' a new control to one of these fields moves those handlers onto the new instance.
    ''' </summary>
    Friend WithEvents Panel5 As Panel
    Friend WithEvents txtPDesc2 As TextBox
    Friend WithEvents lblDesc2 As Label
    Friend WithEvents txtPDesc3 As TextBox
    Friend WithEvents lblDesc3 As Label
    Friend WithEvents txtPDesc1 As TextBox
    Friend WithEvents lblDesc1 As Label
    Friend WithEvents lblDescription As Label
    Friend WithEvents lblName As Label
    Friend WithEvents cboPName As ComboBox
    Friend WithEvents lblPossibleStone As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents lblStoneIdentification As Label
    Friend WithEvents lblTotalStone As Label
    Friend WithEvents gbProperty As Panel
    Friend WithEvents txtPSG As TextBox
    Friend WithEvents txtPRI As TextBox
    Friend WithEvents txtPHardness As TextBox
    Friend WithEvents txtPBiref As TextBox
    Friend WithEvents txtPFamily As TextBox
    Friend WithEvents lblSG As Label
    Friend WithEvents lblRI As Label
    Friend WithEvents lblHardness As Label
    Friend WithEvents lblBirefringence As Label
    Friend WithEvents lblFamily As Label
    Friend WithEvents panelAll As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents txtS2RI As TextBox
    Friend WithEvents ckbRI As CheckBox
    Friend WithEvents txtS2Family As TextBox
    Friend WithEvents ckbFamily As CheckBox
    Friend WithEvents txtPColor As TextBox
    Friend WithEvents lblColor As Label
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents PictureBox1 As PictureBox

    ''' <summary>
    ''' These Boolean constants are compile-time switches, so any test on them is folded away and
    ''' changing one takes effect only after a rebuild.
    ''' </summary>
    Const DbDoubleNameSearch As Boolean = True
    Const FormDiaplayAutoPosition As Boolean = True
    Const FormDispalyAutoPositionProdPic As Boolean = True
    Const FormDisplayNetbookSizeInit As Boolean = True
    Const FormDisplaySmallIconProd As Boolean = True


    ''' <summary>
    ''' Enum values can be Const, so the search mode and firmware check mode are fixed here the same
    ''' way as the Boolean switches.
    ''' </summary>
    Private Const SMode As SearchMode = SearchMode.Combine
    Private Const FirmwareChk As FirmwareChkModedatabase = FirmwareChkModedatabase.ChkVersion
    Private Const EnableReadSerialNo As Boolean = True
    Private Const EnableFirmwareCheck As Boolean = True
    Private Const EnableSoftwareCheck As Boolean = True
    Private Const EnableSoftwareAutoDownload As Boolean = True
    Private Const AskDownloadFirmware As Boolean = False
    Private Const FirmwareUpgradeNewerOnly As Boolean = True
    Private Const SaveToCurDir As Boolean = False
    ''' <summary>
    ''' This is a plain Integer rather than an enum, so the compiler does not restrict it to the
    ''' values the download code handles.
    ''' </summary>
    Private Const SoftwareDownloadType As Integer = 2

    Private Const ProdDispThisProd As Boolean = True
    Private Const ProdDisplayMode As Integer = 2
    Private Const ProdLinkEn As Boolean = True
    Private Const ProdHighlightEn As Boolean = True
    Private Const ProdPicBoxTotalInit As Integer = 15
    Private Const ProdShowBoxTotalInit As Integer = 10

    Const StatusBarDisplayEn As Boolean = True


#Region "Const Value Use"
#Region "Const: Software Detail"
#End Region

#End Region

#Region ":::::: Firmware Check String ::::::"

    ''' <summary>
    ''' Sentinel text for a serial number with no defined value, so any comparison against it must
    ''' match this exact text, angle brackets included.
    ''' </summary>
    Const SerialNoUndefined As String = "<Undefined>"

#Region ":::::: Software Firmware Server 0 & 1 & 2 Definition ::::::"

    ''' <summary>
    ''' The addresses that are filled in end with a slash, so relative paths joined to them should
    ''' not start with one.
    ''' </summary>
    Const ServerWebsite0 As String = "http://127.0.0.1/"
    Const ServerWebsite1 As String = "http://www.vendor.example/"
    Const ServerWebsite2 As String = "http://www.vendor.example/"
    Const ServerWebsite3 As String = ""
    Const ServerWebsite4 As String = ""
    Const ServerWebsite5 As String = ""
    ''' <summary>
    ''' This count is written by hand and not derived from the constants above, so adding or
    ''' removing an address means updating it separately.
    ''' </summary>
    Const ServerWebsiteTotal As Integer = 5

#End Region

#Region ":::::: Software Firmware Detail ::::::"
    ''' <summary>
    ''' The field is False when the form is created and stays False until code assigns it.
    ''' </summary>
    Private FirmwareServerConnect As Boolean

#End Region

#Region ":::::: Software Detail ::::::"
    Private SoftwareServerConnect As Boolean

#End Region
#End Region

#Region ":::::: Dual Timer Intemediate Status Display ::::::"
    ''' <summary>
    ''' Step values 1 and 2 are adjacent, but the stop value 255 is far from them, so counting up
    ''' from 2 never reaches it and it must be set directly.
    ''' </summary>
    Const UPDATE_STATUS_MODE__IDLE As Integer = 0                              ' not in use
    Const UPDATE_STATUS_MODE__SW_CHECK As Integer = 1                          ' run first
    Const UPDATE_STATUS_MODE__FW_CHECK As Integer = 2                          ' run next
    Const UPDATE_STATUS_MODE__STOP As Integer = 255                            ' reset check ready for next cycle of check


    ''' <summary>
    ''' The function modes run 0 to 4 without gaps, so a mode can be advanced by adding one.
    ''' </summary>
    Const FUNCTION_MODE__IDLE As Integer = 0                                   ' not in use
    Const FUNCTION_MODE__START As Integer = 1                                  ' when reset mode select, verify frequency and stop
    Const FUNCTION_MODE__RUNNING As Integer = 2                                ' start of function running mode, enable detection
    Const FUNCTION_MODE__COMPLETE As Integer = 3                               ' finish of function running mode, disable detection then save to eeprom
    Const FUNCTION_MODE__FINISH As Integer = 4

#End Region

#Region ":::::: Timer Routine Intemediate Functions ::::::"

    Private ToolStripProgBarMax As Integer
    Private ToolStripProgBarInitial As Integer
    Private ToolStripProgBarPercent As Integer
#End Region

#Region ":::::: MenuClick: Product Menu Button Name Definition ::::::"
    Private ButtonClickStatus As Integer
#End Region

#Region ":::::: Random Products Display ::::::"
    ''' <summary>
    ''' A WinForms Timer Interval is in milliseconds, so 10000 gives a ten-second period.
    ''' </summary>
    Private Const ProdDispAdTimeInterval As Integer = 10000                    ' Private Constant of time interval to display Product Adds





    Private LorvivikLink As String

#End Region

#Region ":::::: Search Button Parameter Selecetion ::::::"
    ''' <summary>
    ''' Public, so code outside this class can read and change the last goto mode.
    ''' </summary>
    Public LastGotoMode As Integer
    Private DBSearchFlag As Boolean
#End Region

#Region ":::::: Panel Lock : Not in use ::::::"
    Private panelFunctionEnableFlag As Boolean
#End Region


    ''' <summary>
    ''' Keeping the Thread references allows IsAlive or Join checks. WinForms controls may only be
    ''' updated from the UI thread, so code on these threads must marshal through Invoke.
    ''' </summary>
    Private FWCheckThread As Thread
    Private FWUpgradeThread As Thread
    Private FWCheckUpgradeThread As Thread
    Private FWCheckUpgradeChkThread As Thread
    Private SWCheckThread As Thread

    ''' <summary>
    ''' The second startup interval is ten times the first: 500 ms against 50 ms.
    ''' </summary>
    Const TIMER_STARTUP_INTERVAL1 As Integer = 50
    Const TIMER_STARTUP_INTERVAL2 As Integer = 500

    Private ToturialPath As String

    Public frmStartupCkbTick As Boolean                                     ' Startup Check Box, Tick if no firwmare and software checking

#Region "Database Connection Setting"
    ''' <summary>
    ''' An OleDbDataAdapter's Fill loads query rows into the paired DataTable.
    ''' </summary>
    Private dbDataAdapter As OleDbDataAdapter
    Private dbDataTable As DataTable
#End Region

#Region "Database Definition Setting"
    Private SqlStr As String
#End Region

#Region "AutoPosition data"

    Const AutoposMaxItems As Int32 = 19
    Const AutoposMaxGroup As Int32 = 3
    Const AutoposMaxProcPicB As Int32 = 5
    Const AutoposMaxProcPicS As Int32 = 5

#End Region

#Region "Checkbox data"
    ''' <summary>
    ''' Color is a structure, so these fields read as Color.Empty until they are assigned.
    ''' </summary>
    Private EnCol1 As Color
    Private DsCol1 As Color
    Private EnCol2 As Color
    Private DsCol2 As Color

    ''' <summary>
    ''' There are five position slots and seven enable codes. ckbEnDefault is 0, the Int32 default,
    ''' so a slot that was never set reads as the default code.
    ''' </summary>
    Private ckb_Pos0 As Int32
    Private ckb_Pos1 As Int32
    Private ckb_Pos2 As Int32
    Private ckb_Pos3 As Int32
    Private ckb_Pos4 As Int32
    Const ckbEnDefault As Int32 = 0
    Const ckbEnColor As Int32 = 1
    Const ckbEnName As Int32 = 2
    Const ckbEnRi As Int32 = 3
    Const ckbEnSg As Int32 = 4
    Const ckbEnHardness As Int32 = 5
    Const ckbEnFamily As Int32 = 6

#End Region
#Region "Binding data"
    ''' <summary>
    ''' A Binding raises Format and Parse events, and WithEvents lets this class handle them for
    ''' each bound property.
    ''' </summary>
    Friend WithEvents SgBindings As Binding
    Friend WithEvents RiBindings As Binding
    Friend WithEvents HardnessBindings As Binding
    Friend WithEvents BirefBindings As Binding


#End Region

#Region "USB Hid Device Const Definition"
    ''' <summary>
    ''' Every device and command code here is below 256, so each one fits in a single byte.
    ''' </summary>
    Const DEVICE_PGCG As Integer = 97
    Const DEVICE_PRIM As Integer = 98

    Const CMD_CHECK_DEVICE As Integer = 33
    Const CMD_RESET_DEVICE As Integer = 34
    Const CMD_RDWRSERIAL_DEVICE As Integer = 35
    Const CMD_RECEIVE_RI As Integer = 49
    Const CMD_ENTER_BOOT As Integer = 50
    Const CMD_ENTER_BOOT_RST As Integer = 51

    ''' <summary>
    ''' The read and write sub-codes go with the read/write-serial command.
    ''' </summary>
    Const CMD_RDWRSERIAL_RD As Integer = 17
    Const CMD_RDWRSERIAL_WR As Integer = 18

    ''' <summary>
    ''' These command states run 0 to 3, and the success state below continues the sequence at 4.
    ''' </summary>
    Const CMD_STATE__IDLE As Integer = 0
    Const CMD_STATE__START As Integer = 1
    Const CMD_STATE__WAITING As Integer = 2
    Const CMD_STATE__RUNNING As Integer = 3
#End Region


#Region "USB Hid Timer state setting definition"
    ''' <summary>
    ''' All four timer states share the same 2000 ms timeout.
    ''' </summary>
    Const CMD_STATE__SUCCESS As Integer = 4
    Const TIMER_STATE__IDLE As Integer = 0
    Const TIMER_STATE__CHKDEVICE As Integer = 1
    Const TIMER_STATE__RECEIVERI As Integer = 2
    Const TIMER_STATE__ENTERBOOT As Integer = 3
    Const TIMER_STATE__RDWRSERIAL As Integer = 4
    Const TIMER_TIME_OUT_MS__CHKDEVICE As Integer = 2000
    Const TIMER_TIME_OUT_MS__RECEIVERI As Integer = 2000
    Const TIMER_TIME_OUT_MS__ENTERBOOT As Integer = 2000
    Const TIMER_TIME_OUT_MS__RDWRSERIAL As Integer = 2000
#End Region

#Region "USB Hid variable definition"
    ''' <summary>
    ''' Dim at class level is Private, so these counters and command bytes are visible only inside
    ''' this class.
    ''' </summary>
    Dim tmrUsbTimeCount As Long
    Dim UsbEnterBootCmd As Byte
    Dim UsbRdWrSerialCmd As Byte
#End Region

#Region "Read and write serial number variable"

    ''' <summary>
    ''' The failure counter starts at 0, and the limit is 10.
    ''' </summary>
    Const READ_WRITE_FALSE_MAX As Integer = 10
    Dim ReadWriteFalseCount As Integer

    ''' <summary>
    ''' These String fields are Nothing until assigned, which is different from an empty string or
    ''' the undefined-serial sentinel.
    ''' </summary>
    Dim DeviceFirmwareVersion As String
    Dim DeviceSerialNo As String
    Dim DeviceSerialNoStr As String
#End Region

End Class
