' Holds the form's field state: title and status text, update-server paths and version file names,
' the product gallery data, a gemstone database set-up, layout offset tables, USB state values,
' and the designer's constructor and Dispose. Field initializers run top to bottom when the form
' is constructed, before InitializeComponent in New. Any field built from other fields takes their
' values at that moment, so it must stay below them. The product gallery uses parallel arrays,
' where one index picks a description, two images and a link, and index 0 is the "No product"
' entry.
Imports System.Collections.Generic
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Drawing.Font
Imports System.Math
Imports System.ComponentModel
Imports System.Data.OleDb
Imports Microsoft.Win32
Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim SoftwareName As String = "Ralrolin Refractive Index Meter"
    ''' <summary>
    ''' SoftwareVersion, SoftwareOS and SoftwareDate are joined into FormNameStr once at
    ''' construction, so changing them later does not alter that string.
    ''' </summary>
    Dim SoftwareVersion As String = "2.0.2"
    Dim SoftwareOS As String = "W"
    Dim SoftwareDate As String = "23"
    ''' <summary>
    ''' Field initializers run in declaration order, so this must stay below the four parts it
    ''' joins. Today it gives "Ralrolin Refractive Index Meter II v2.0.2-W-23".
    ''' </summary>
    Dim FormNameStr As String = SoftwareName + " II v" + SoftwareVersion + "-" + SoftwareOS + "-" + SoftwareDate
    Dim StatusDeviceAttached As String = "Connected"
    Dim StatusDeviceDeteched As String = "Disconnected"
    Dim keyUnlock As String = "UNLOCK_KEY_PLACEHOLDER"
    Dim keyFirmware As String = "PRIMVERSION"
    ''' <summary>
    ''' Read once per form from the current UI culture's currency format, so a culture change while
    ''' the form is open is not seen; en-US gives "." and many European cultures give ",".
    ''' </summary>
    Dim decimalSeparator As String = System.Globalization.CultureInfo.CurrentUICulture.NumberFormat.CurrencyDecimalSeparator

    ''' <summary>
    ''' A VB bound of ServerWebsiteTotal, 5, gives six slots, 0 to 5, so the fixed-size path arrays
    ''' below also hold six entries each.
    ''' </summary>
    Dim ServerWebsite(ServerWebsiteTotal) As String
    ''' <summary>
    ''' The site root ends in a slash and each path has no leading slash, so plain concatenation
    ''' gives a well-formed address; path 1 is the only non-empty firmware path.
    ''' </summary>
    Dim FirmwareServerWebsite As String = "http://www.gemmaker.example/"
    Dim FirmwareServerPath1 As String = "auto_upgrade/prim-v2_fw/"
    Dim FirmwareServerPath2 As String = ""
    Dim FirmwareServerPath3 As String = ""
    Dim FirmwareServerPath4 As String = ""
    Dim FirmwareServerPath5 As String = ""
    ''' <summary>
    ''' The six slots of this array start as Nothing, because no initializer copies
    ''' FirmwareServerPath1 to 5 into it.
    ''' </summary>
    Dim FirmwareServerPath(ServerWebsiteTotal) As String
    ''' <summary>
    ''' Built at construction from the site root and path 1 only, so it must stay below both, or it
    ''' would be built from a field not yet set.
    ''' </summary>
    Dim FirmwareServerWebsitePath As String = FirmwareServerWebsite + FirmwareServerPath1
    Dim FirmwareLocFileCheck As String = "fw_version.TEXT"
    Dim FirmwareSerFileCheck As String = "fw_version_server.TEXT"
    ''' <summary>
    ''' The hex image and the updater executable share one relative folder, and a relative path like
    ''' this resolves against the process's current directory when passed to file APIs.
    ''' </summary>
    Dim FirmwarePathHex As String = "res\fw\"
    Dim FirmwarePathExe As String = "res\fw\"
    Dim FirmwareName As String = "PRIM.hex"
    Dim FirmwareUpdaterExe As String = "FirmwareUpdater.exe"
    Dim SoftwareServerWebsite As String = "http://www.gemmaker.example/"
    ''' <summary>
    ''' Unlike firmware, two software paths are set, yet SoftwareServerWebsitePath below still joins
    ''' the site with path 1 only.
    ''' </summary>
    Dim SoftwareServerPath1 As String = "auto_upgrade/prim-v2_sw/"
    Dim SoftwareServerPath2 As String = "auto_upgrade/prim-v2_sw-2/"
    Dim SoftwareServerPath3 As String = ""
    Dim SoftwareServerPath4 As String = ""
    Dim SoftwareServerPath5 As String = ""
    Dim SoftwareServerPath(ServerWebsiteTotal) As String
    Dim SoftwareServerWebsitePath As String = SoftwareServerWebsite + SoftwareServerPath1
    Dim SoftwareLocFileCheck As String = "sw_version.TEXT"
    Dim SoftwareSerFileCheck As String = "sw_version_server.TEXT"
    ''' <summary>
    ''' Counters and mode numbers for the update-status timer, all starting at zero with each new
    ''' form.
    ''' </summary>
    Dim tmrUpdateStatusCount As Integer = 0
    Dim tmrUpdateStatusCountPrev As Integer = 0
    Dim tmrUpdateStatusMode As Integer = 0
    Dim tmrUpdateStatusModeNext As Integer = 0
    Dim tmrSwCheckMode As Integer = 0
    Dim tmrFwCheckMode As Integer = 0
    Dim strStatusSwChk As String = "Checking software"
    Dim strStatusFwChk As String = "Checking firmware"

    '==============================================================================
    '###############################################################################
    ' Width: 1024, Height: 768                                  + Gemstone properties
    ' Top 110                        +----------------------------------------------+
    ' Left 105                     50|ProdPicBox                > frmMainMinSizeInit|
    ' Icon * 15 + Background (-175)  +----------------------------------------------+
    '###############################################################################
    '==============================================================================

    Dim FormDisplayNetbookSize As Boolean = True
    ''' <summary>
    ''' Both totals are copied from their Init constants before the arrays below are sized from
    ''' them, so these two lines must stay above those array declarations.
    ''' </summary>
    Dim ProdPicBoxTotal As Integer = ProdPicBoxTotalInit
    Dim ProdShowBoxTotal As Integer = ProdShowBoxTotalInit ' old 9. 9th (Imitation/Synthetic) now its 10th (synthetic)
    '==============================================================================
    Dim ProdPicBox(ProdPicBoxTotal) As PictureBox
    Dim ProdPicBoxPos(ProdShowBoxTotal) As PicBoxPosition ' Note: there are only 11 transistion position required

    ''' <summary>
    ''' A second picture-box and position set with the same bounds as the first; the picture-box
    ''' entries stay Nothing until PictureBox objects are created and stored in them.
    ''' </summary>
    Dim ProdPicBoxN(ProdPicBoxTotal) As PictureBox
    Dim ProdPicBoxPosN(ProdShowBoxTotal) As PicBoxPosition
    '==============================================================================
    Dim ProdPicBoxChangeCnt As Integer = 0
    Dim ProdPicBoxDisplayCnt As Integer = 0
    Dim ProdPicBoxHidenCnt As Integer = 0 '5,6,7,8,X,X,X,12,13,14,0|1,2,3,4,15,16,17,9,10,11

    ''' <summary>
    ''' Each description is split with vbCrLf so it shows as several lines, and it must be declared
    ''' above any array that lists it, or the array would take an unset value.
    ''' </summary>
    Dim ProdPropPRIM As String = "Refractive Index Meter (PRIM) :" + vbCrLf + "A light and portable instrument that instantly identifies diamonds, " + vbCrLf + "moissanites, and colored gemstones based on their Refractive Index."
    Dim ProdPropPMuT3 As String = "Multi Tester III (PMuT III) :" + vbCrLf + "A pocket-sized instrument that instantly identifies diamonds " + vbCrLf + "and moissanites based on their thermal and electrical properties."
    Dim ProdPropPGCG As String = "Gem Computer Gauge (PGCG) :" + vbCrLf + "A convenient digital gauge that measures actual gemstone dimensions " + vbCrLf + "and estimates gemstone weight and identity."
    Dim ProdPropPCS50 As String = "Carat Scale - Legal for Trade (PCS-50LFT) :" + vbCrLf + "A certified 'Legal For Trade' portable carat scale " + vbCrLf + "that weighs gemstones up to 50.00ct."
    Dim ProdPropPDMTAnC As String = "Diamond Mate-A (PDMT-A) & Diamond Mate-C (PDMT-C) :" + vbCrLf + "A pocket-sized instrument that instantly verifies the authenticity " + vbCrLf + "of diamonds based on their thermal properties."
    Dim ProdPropPMT1n2 As String = "Moissanite Tester (PMT) & Moissanite Tester II (PMT II) :" + vbCrLf + "A pocket-sized instrument that instantly distinguishes " + vbCrLf + "moissanites from diamonds based on their electrical properties."
    Dim ProdPropPDT As String = "Duo Tester (PDT) :" + vbCrLf + "The only gemological instrument in the industry that " + vbCrLf + "tests gemstones using both thermal and reflectivity testing."
    Dim ProdPropPEGG As String = "Electronic Gemstone Gauge (PEGG) :" + vbCrLf + "A convenient digital gauge that measures gemstone dimensions."
    Dim ProdPropPDF As String = "Diamond Fact (PDF) :" + vbCrLf + "An entry-level instrument that instantly distinguishes " + vbCrLf + "diamonds from its simulants based on their thermal properties."
    Dim ProdPropPDG As String = "Dial Gauge (PDG) :" + vbCrLf + "An easy-to-use analog gauge for measuring gemstone dimensions."
    Dim ProdPropPGT As String = "Gem Tester / Colored Stone Estimator (PGT/CSE) :" + vbCrLf + "A light and portable instrument that instantly identifies diamonds " + vbCrLf + "and most colored gemstones based on their thermal properties."
    Dim ProdPropPRM As String = "Reflectivity Meter (PRM) :" + vbCrLf + "A light and portable instrument that instantly identifies diamonds, " + vbCrLf + "moissanites, and gemstones based on their optical properties."
    Dim ProdPropPDMTA As String = "Diamond Mate Tester (PDMT-A) :" + vbCrLf + "A pocket-sized instrument that instantly verifies the authenticity " + vbCrLf + "of diamonds based on their thermal properties."
    Dim ProdPropPDMTC As String = "Diamond Mate Tester (PDMT-C) :" + vbCrLf + "A pocket-sized instrument that instantly verifies the authenticity " + vbCrLf + "of diamonds based on their thermal properties." + vbCrLf + "*Operates on rechargeable batteries."
    Dim ProdPropPMT As String = "Moissanite Tester (PMT) : " + vbCrLf + "A pocket-sized instrument that instantly distinguishes " + vbCrLf + "moissanites from diamonds based on their electrical properties."
    Dim ProdPropPMT2 As String = "Moissanite Tester II (PMT II) : " + vbCrLf + "An entry-level pocket-sized instrument that instantly distinguishes " + vbCrLf + "moissanites from diamonds based on their electrical properties."
    Dim ProdPropPCS100 As String = "Carat Scale (PCS 100) :" + vbCrLf + "An affordable portable carat scale that measures gemstones up to 100.00ct."
    ''' <summary>
    ''' Static list with the "No product" placeholder at 0 and then ten products;
    ''' ProdImage1AllStatic, ProdImage2AllStatic and ProdLinkAllStatic hold 11 entries in the same
    ''' order. Example: index 1 selects the PRIM text, a1b3_1_PRIM, a1b2_1_PRIM and the PRIM page.
    ''' </summary>
    Dim ProdPropAllStatic() As String = {"No product", ProdPropPRIM, ProdPropPMuT3, ProdPropPGCG, ProdPropPCS50, ProdPropPDMTAnC, ProdPropPMT1n2, ProdPropPDT, ProdPropPEGG, ProdPropPDF, ProdPropPDG}
    ''' <summary>
    ''' Each read of a My.Resources image property creates a new Image, so these arrays hold their
    ''' own bitmaps, loaded every time a form is built.
    ''' </summary>
    Dim ProdImage1AllStatic() As Image = {My.Resources.a1b3_bg, My.Resources.a1b3_1_PRIM, My.Resources.a1b3_2_PMUT3, My.Resources.a1b3_3_PGCG, My.Resources.a1b3_4_PCS, My.Resources.a1b3_5_PDMT, My.Resources.a1b3_6_PMT, My.Resources.a1b3_7_PDT, My.Resources.a1b3_8_PEGG, My.Resources.a1b3_9_PDF, My.Resources.a1b3_10_PDG}
    Dim ProdImage2AllStatic() As Image = {My.Resources.a1b2_bg, My.Resources.a1b2_1_PRIM, My.Resources.a1b2_2_PMUT3, My.Resources.a1b2_3_PGCG, My.Resources.a1b2_4_PCS, My.Resources.a1b2_5_PDMT, My.Resources.a1b2_6_PMT, My.Resources.a1b2_7_PDT, My.Resources.a1b2_8_PEGG, My.Resources.a1b2_9_PDF, My.Resources.a1b2_10_PDG}
    ''' <summary>
    ''' Dynamic list with the placeholder plus fifteen products, 16 entries, matched index for index
    ''' by ProdImage1AllDynamic, ProdImage2AllDynamic and ProdLinkAllDynamic; index 3 is PGT in all
    ''' four. Slot 0 reuses the a1b3_bg and a1b2_bg backgrounds of the static set.
    ''' </summary>
    Dim ProdPropAllDynamic() As String = {"No product", ProdPropPDG, ProdPropPDF, ProdPropPGT, ProdPropPRM, ProdPropPEGG, ProdPropPDMTA, ProdPropPDMTC, ProdPropPDT, ProdPropPMT, ProdPropPMT2, ProdPropPCS100, ProdPropPCS50, ProdPropPGCG, ProdPropPMuT3, ProdPropPRIM}
    Dim ProdImage1AllDynamic() As Image = {My.Resources.a1b3_bg, My.Resources.a2b3_1_PDG, My.Resources.a2b3_2_PDF, My.Resources.a2b3_3_PGT, My.Resources.a2b3_4_PRM, My.Resources.a2b3_5_PEGG, My.Resources.a2b3_6_PDMTA, My.Resources.a2b3_7_PDMTC, My.Resources.a2b3_8_PDT, My.Resources.a2b3_9_PMT, My.Resources.a2b3_10_PMT2, My.Resources.a2b3_11_PCS100, My.Resources.a2b3_12_PCS50, My.Resources.a2b3_13_PGCG, My.Resources.a2b3_14_PMUT3, My.Resources.a2b3_15_PRIM}
    Dim ProdImage2AllDynamic() As Image = {My.Resources.a1b2_bg, My.Resources.a2b2_1_PDG, My.Resources.a2b2_2_PDF, My.Resources.a2b2_3_PGT, My.Resources.a2b2_4_PRM, My.Resources.a2b2_5_PEGG, My.Resources.a2b2_6_PDMTA, My.Resources.a2b2_7_PDMTC, My.Resources.a2b2_8_PDT, My.Resources.a2b2_9_PMT, My.Resources.a2b2_10_PMT2, My.Resources.a2b2_11_PCS100, My.Resources.a2b2_12_PCS50, My.Resources.a2b2_13_PGCG, My.Resources.a2b2_14_PMUT3, My.Resources.a2b2_15_PRIM}
    ''' <summary>
    ''' Full-size backgrounds; each has a small 1024 by 600 counterpart among the ProdImageThisN
    ''' fields below with the same suffix.
    ''' </summary>
    Dim ProdImageThis_Ds1 As Image = My.Resources.PRIM_BGs3
    Dim ProdImageThis_Ds2 As Image = My.Resources.PRIM_BGs4

    'Gem Store BG
    Dim ProdImageThis_En1 As Image = My.Resources.PRIM_BGs1
    Dim ProdImageThis_En2 As Image = My.Resources.PRIM_BGs2

    'Desktop Netbook BG (Small for 1024 * 600)
    Dim ProdImageThisN_Ds1 As Image = My.Resources.PRIM_BGsm3
    Dim ProdImageThisN_Ds2 As Image = My.Resources.PRIM_BGsm4

    'Gem Store Netbook BG (Small for 1024 * 600)
    Dim ProdImageThisN_En1 As Image = My.Resources.PRIM_BGsm1
    Dim ProdImageThisN_En2 As Image = My.Resources.PRIM_BGsm2

    ''' <summary>
    ''' Friend, unlike the other links, so other code in the assembly can read it; it also fills
    ''' slot 0 of both link arrays, matching the "No product" entry.
    ''' </summary>
    Friend PresidiunLink As String = "http://www.gemmaker.example"
    Dim ProdLinkPDMTA As String = "http://www.gemmaker.example/PDMT-A.html"
    Dim ProdLinkPDMTC As String = "http://www.gemmaker.example/PDMT-C.html"
    Dim ProdLinkPMT As String = "http://www.gemmaker.example/PMT.html"
    Dim ProdLinkPMT2 As String = "http://www.gemmaker.example/PMT-II.html"
    Dim ProdLinkPMuT3 As String = "http://www.gemmaker.example/PMuT-III.html"
    Dim ProdLinkPDF As String = "http://www.gemmaker.example/PDF.html"
    Dim ProdLinkPDT As String = "http://www.gemmaker.example/PDT.html"
    Dim ProdLinkPGT As String = "http://www.gemmaker.example/PGT.html"
    Dim ProdLinkPRM As String = "http://www.gemmaker.example/PRM.html"
    Dim ProdLinkPRIM As String = "http://www.gemmaker.example/PRIM.html"
    Dim ProdLinkPDG As String = "http://www.gemmaker.example/PDG.html"
    Dim ProdLinkPEGG As String = "http://www.gemmaker.example/PEGG.html"
    Dim ProdLinkPGCG As String = "http://www.gemmaker.example/PGCG.html"
    Dim ProdLinkPCS50 As String = "http://www.gemmaker.example/PCS50LFT.html"
    Dim ProdLinkPCS100 As String = "http://www.gemmaker.example/PCS100.html"
    ''' <summary>
    ''' Slot 5 uses the PDMT-A page and slot 6 the PMT II page, while the static texts at those
    ''' slots cover both models of each pair.
    ''' </summary>
    Dim ProdLinkAllStatic() As String = {PresidiunLink, ProdLinkPRIM, ProdLinkPMuT3, ProdLinkPGCG, ProdLinkPCS50, ProdLinkPDMTA, ProdLinkPMT2, ProdLinkPDT, ProdLinkPEGG, ProdLinkPDF, ProdLinkPDG}
    Dim ProdLinkAllDynamic() As String = {PresidiunLink, ProdLinkPDG, ProdLinkPDF, ProdLinkPGT, ProdLinkPRM, ProdLinkPEGG, ProdLinkPDMTA, ProdLinkPDMTC, ProdLinkPDT, ProdLinkPMT, ProdLinkPMT2, ProdLinkPCS100, ProdLinkPCS50, ProdLinkPGCG, ProdLinkPMuT3, ProdLinkPRIM}
    Dim GotoMode As Integer = 1000
    Dim EnterSearchFlag As Boolean = False
    Dim MsgWarning As Boolean = False

    ''' <summary>
    ''' The form starts in its initial waiting state, with no firmware upgrade pending, firmware
    ''' download allowed and boot entry not completed.
    ''' </summary>
    Dim frmMainInitialWaiting As Boolean = True
    Dim FirmwareUpgradeWaiting As Boolean = False
    Dim ChkFwDownloadProceed As Boolean = True
    Dim EnterBootCompleted As Boolean = False
    Dim keyUnlockCount As Integer = 0
    Dim keyFirmwareCount As Integer = 0
    ''' <summary>
    ''' Built from CurDir() at construction, so it follows the working directory of that moment and
    ''' adds a res folder, whereas strConn uses the executable's folder with no res; the two differ
    ''' when the program is started from another directory.
    ''' </summary>
    Public OpfilesGemstone As String = CurDir() & "\res\gemstone.mdb"
    ''' <summary>
    ''' One connection lives for the form's lifetime; it is created closed with an empty connection
    ''' string, so one must be assigned before Open.
    ''' </summary>
    Public ConnObj As New OleDbConnection
    ''' <summary>
    ''' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so the program must run
    ''' as 32-bit to open this file.
    ''' </summary>
    Dim strConn As String = "provider=microsoft.jet.oledb.4.0;data source =" & Application.StartupPath & "\gemstone.mdb"
    ''' <summary>
    ''' Seventeen columns from allstone2: ID and name, refractive index, SG range, hardness,
    ''' birefringence, family, three descriptions, NEW and six color columns.
    ''' </summary>
    Dim strDbSource As String = "SELECT StoneID,StoneName, Ri, SgRange, Hardness, Birefringence, StoneFamily, Description1, Description2, Description3, NEW, Color1, Color2, Color3, Color4, Color5, Color6 from allstone2" ' Original
    ''' <summary>
    ''' Both are created empty with the form; the DataSet holds query results and the BindingSource
    ''' can sit between them and bound controls.
    ''' </summary>
    Dim dbDataSet As New DataSet
    Dim dbBindingSource As New BindingSource
    Dim dbClrQuery As Boolean = True
    Dim frmMainMinSizeInit As Integer = 580
    '==============================================================================
    Dim AutoposFormLoaded As Boolean = False
    ''' <summary>
    ''' Offset tables sized from the Autopos constants, each with its bound plus one Integer slots
    ''' starting at zero.
    ''' </summary>
    Dim OriPosOffset(AutoposMaxItems) As Integer
    Dim OrigSizeOffset(AutoposMaxGroup) As Integer
    Dim OriPosOffsetProdPicB(AutoposMaxProcPicB) As Integer
    Dim OriPosOffsetProdPicS(AutoposMaxProcPicS) As Integer
    '==============================================================================
    Dim StoneColName() As String = {"Black", "Blue", "Brown", "Colorless", "Gold", "Green", "Grey", "Orange", "Pink", "Purple", "Red", "Silver", "Violet", "White", "Yellow"}
    ''' <summary>
    ''' Parallel to StoneColName, 15 entries each, so a name and its color share an index; Colorless
    ''' at 3 and White at 13 both use Color.White and so draw alike.
    ''' </summary>
    Dim StoneColColor() As Color = {Color.Black, Color.Blue, Color.Brown, Color.White, Color.Gold, Color.Green, Color.Gray, Color.Orange, Color.Pink, Color.Purple, Color.Red, Color.Silver, Color.Violet, Color.White, Color.Yellow}
    '==============================================================================
    Dim MsgBoxShowOnTop As New TopMostMessageBox
    ''' <summary>
    ''' Both helpers are created with the form, before InitializeComponent runs.
    ''' </summary>
    Dim MyHIDDevice As New HidDevice
    '==============================================================================
    Dim tmrUsbInTime As Boolean = False
    ''' <summary>
    ''' The USB state values are Bytes, so each holds 0 to 255, and all start at 0.
    ''' </summary>
    Dim tmrUsbState As Byte = 0
    Dim tmrUsbNextState As Byte = 0
    Dim UsbCheckDeviceState As Byte = 0
    Dim UsbReceiveRI As Byte = 0
    Dim UsbEnterBoot As Byte = 0
    Dim UsbRdWrSerial As Byte = 0
    '==============================================================================
    Dim PRIMEnterRI As Char = "A"c
    ''' <summary>
    ''' The device starts as not attached until code sets this flag, and PRIMEnterRI starts as the
    ''' character A.
    ''' </summary>
    Dim PRIMDeviceAttached As Boolean = False
    '==============================================================================

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the designer components
        ' throws.
        Try
            ' When disposing is False, as in a finalizer call, managed components are left alone;
            ' the Nothing check covers a form whose designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
