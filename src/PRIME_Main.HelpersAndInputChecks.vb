' Holds helpers for the main form and input checks for three numeric text boxes. TopMostMessageBox
' shows messages, and its overload that takes buttons gives the box a hidden 1x1 topmost owner
' form. classOpenForm keeps a form and shows it modally when asked. Each TextChanged handler
' rejects the decimal separator that differs from the form's decimalSeparator value, then rejects
' any text that is not numeric, warning the user and clearing the box. Two delegate types define
' callback signatures, one for a String and one for a Boolean.
Option Compare Text
Option Explicit On

Imports PRIM.Subs
Imports PRIM.Classes
Imports System.IO
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO

Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    '---------------- GENERAL FUNCTIONS AND SUBROUTINES - NOT FORM RELATED ---------------------

#Region "GENERAL FUNCTIONS AND SUBROUTINES"

    ''' <summary>
    ''' Only the three-argument overload uses an owner form. The other two call MsgBox directly with
    ''' an OK button, and the first passes an empty title.
    ''' </summary>
    Class TopMostMessageBox
        Public Function Show(ByVal message As String) As MsgBoxResult
            Return MsgBox(message, MsgBoxStyle.OkOnly, String.Empty)
        End Function

        Public Function Show(ByVal message As String, ByVal title As String) As MsgBoxResult
            Return MsgBox(message, MsgBoxStyle.OkOnly, title)
        End Function

        Public Function Show(ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons) As MsgBoxResult
            ' A new form is created on each call and disposed once the box closes, so no owner
            ' window outlives the message.
            Dim topmostForm As Form = New Form()

            ' Make this form 1x1 pixels in size.
            topmostForm.Size = New System.Drawing.Size(1, 1)

            ' Place this form outside the visible screen area.
            topmostForm.StartPosition = FormStartPosition.Manual

            Dim rect As System.Drawing.Rectangle = SystemInformation.VirtualScreen

            ' The position is taken from the bounds of the virtual screen, which covers all
            ' monitors, plus a 10-pixel offset.
            topmostForm.Location = New System.Drawing.Point(rect.Bottom + 10, rect.Right + 10)
            topmostForm.ShowInTaskbar = False

            ' Show the form.
            topmostForm.Show()

            ' Set this form to be the topmost form.
            ' NOTE: This does not show the form.
            topmostForm.Focus()
            topmostForm.BringToFront()
            ' The message box is owned by this form, so making the owner topmost keeps the box in
            ' front of other windows.
            topmostForm.TopMost = True

            ' Display the messagebox.
            ' The MessageBox is modal and blocks execution of
            ' any code until it is closed.
            ' Assign a reference to the owner form to display the messagebox properly.
            Dim intResult As MsgBoxResult = MessageBox.Show(topmostForm, message, title, buttons)

            ' Call Dispose() to release the form's resources.
            topmostForm.Dispose()

            ' The DialogResult from MessageBox.Show is returned as MsgBoxResult. The two enums
            ' share numeric values, so OK is 1 in both.
            Return intResult
        End Function
    End Class

    ''' <summary>
    ''' Keeps only a reference to the form it is given. supOpenForm shows that same instance modally
    ''' and blocks the caller until the form closes.
    ''' </summary>
    Private Class classOpenForm
        'PARAMETER represents a form to be opened

        Private m_oFormToOpen As Form = Nothing

        Public Sub New(ByRef oFormToOpen As Form)
            m_oFormToOpen = oFormToOpen
        End Sub

        Public Sub supOpenForm()
            m_oFormToOpen.ShowDialog()
        End Sub

    End Class

    ''' <summary>
    ''' A plain pair of integers with no validation, holding whatever the caller assigns.
    ''' </summary>
    Structure PicBoxPosition
        Public Top As Integer
        Public Left As Integer
    End Structure

#End Region

    '----------------------------------- FORM 1 -------------------------------------------

#Region "FORM 1 CONTROL ROUTINES"

#Region "GENERAL DECLARATIONS"

#End Region

#End Region

    '------------------------------------ FORM 2 -------------------------------------------

#Region "FORM 2 CONTROL ROUTINES"

#Region "GENERAL DECLARATIONS"

#End Region

    Private Sub txtS2SG_TextChanged(sender As Object, e As EventArgs) Handles txtS2SG.TextChanged
        ' Empty text is accepted silently. This also ends the second pass caused by Clear below,
        ' which raises TextChanged again with an empty box.
        If txtS2SG.Text = "" Then
            Exit Sub
        End If

        ' Only the separator that does not match decimalSeparator is rejected. With a comma
        ' setting, typing 2.5 shows the warning and clears the box, while 2,5 goes on to the
        ' numeric check.
        If decimalSeparator = "," Then
            If txtS2SG.Text.Contains(".") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtS2SG.Focus()
                txtS2SG.Clear()
                Exit Sub
            End If
        Else
            If txtS2SG.Text.Contains(",") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtS2SG.Focus()
                txtS2SG.Clear()
                Exit Sub
            End If
        End If

        ' IsNumeric judges the whole text after every keystroke, so input such as 12a is cleared
        ' entirely rather than trimmed back to 12.
        If Not IsNumeric(txtS2SG.Text) Then
            MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtS2SG.Focus()
            txtS2SG.Clear()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Empty handler, so clicks on lblName have no effect.
    ''' </summary>
    Private Sub lblName_Click(sender As Object, e As EventArgs) Handles lblName.Click

    End Sub

    Private Sub ToolStripStatusLabel3_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel3.Click

    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Applies the same separator and numeric checks as txtS2SG_TextChanged, this time to
    ''' txtS2Hardness, so changes to the rules should be made in each handler.
    ''' </summary>
    Private Sub txtS2Hardness_TextChanged(sender As Object, e As EventArgs) Handles txtS2Hardness.TextChanged
        If txtS2Hardness.Text = "" Then
            Exit Sub
        End If

        If decimalSeparator = "," Then
            If txtS2Hardness.Text.Contains(".") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtS2Hardness.Focus()
                txtS2Hardness.Clear()
                Exit Sub
            End If
        Else
            If txtS2Hardness.Text.Contains(",") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtS2Hardness.Focus()
                txtS2Hardness.Clear()
                Exit Sub
            End If
        End If

        If Not IsNumeric(txtS2Hardness.Text) Then
            MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtS2Hardness.Focus()
            txtS2Hardness.Clear()
        Else

        End If
    End Sub

    ''' <summary>
    ''' A third copy of the same checks, this time for txtS2RI. Its empty-text exit again ends the
    ''' TextChanged pass raised by its own Clear call.
    ''' </summary>
    Private Sub txtS2RI_TextChanged(sender As Object, e As EventArgs) Handles txtS2RI.TextChanged
        If txtS2RI.Text = "" Then
            Exit Sub
        End If

        If decimalSeparator = "," Then
            If txtS2RI.Text.Contains(".") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtS2RI.Focus()
                txtS2RI.Clear()
                Exit Sub
            End If
        Else
            If txtS2RI.Text.Contains(",") Then
                MessageBox.Show(String.Format("Please use '{0}' for decimals!", decimalSeparator), "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtS2RI.Focus()
                txtS2RI.Clear()
                Exit Sub
            End If
        End If

        If Not IsNumeric(txtS2RI.Text) Then
            MessageBox.Show("Please insert number only!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtS2RI.Focus()
            txtS2RI.Clear()
        Else

        End If
    End Sub

#End Region

    ''' <summary>
    ''' Callback signature taking a single String argument named file.
    ''' </summary>
    Public Delegate Sub frmMainFormClose_CallBack(ByVal file As String)
    ''' <summary>
    ''' Callback signature taking a single Boolean flag.
    ''' </summary>
    Public Delegate Sub frmMainPanelAllEnable_CallBack(ByVal flag As Boolean)

End Class
