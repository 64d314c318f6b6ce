' Collects eleven numeric inputs for a modal dialog. Each text box is checked in a fixed order,
' then the values are converted to Double and kept in public shared fields so the caller can read
' them after the dialog closes. OK closes the dialog only when every box has passed and been
' converted, and Cancel closes it without touching the fields.
Imports System.Math
Public Class FormTempRack
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The fields are shared, so they outlive each form instance and are read through the class
    ''' name. They keep the values from the last conversion, or 0 if nothing has been converted yet.
    ''' </summary>
    Public Shared bf As Double
    Public Shared bw As Double
    Public Shared bli As Double
    Public Shared blo As Double
    Public Shared inf As Double
    Public Shared inw As Double
    Public Shared inli As Double
    Public Shared inlo As Double
    Public Shared t As Double
    Public Shared teta1 As Double
    Public Shared teta2 As Double

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FormTempRack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Setting DialogResult on a modal form closes it and makes ShowDialog return Cancel. The
        ' shared fields keep whatever they held before.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Validation stops at the first box that is empty or not numeric, shows a message and moves
    ''' focus there, so the user fixes one box per click. For example, if bw is valid but inw holds
    ''' "abc", only inw is reported.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If tbbw.Text = "" Or (Not IsNumeric(tbbw.Text)) Then
            MsgBox("Please, enter the numeric value of bw", MsgBoxStyle.Exclamation)
            tbbw.Focus()
        ElseIf tbinw.Text = "" Or (Not IsNumeric(tbinw.Text)) Then
            MsgBox("Please, enter the numeric value of bw", MsgBoxStyle.Exclamation)
            tbinw.Focus()
        ElseIf tbbf.Text = "" Or (Not IsNumeric(tbbf.Text)) Then
            MsgBox("Please, enter the numeric value of bf", MsgBoxStyle.Exclamation)
            tbbf.Focus()
        ElseIf tbinf.Text = "" Or (Not IsNumeric(tbinf.Text)) Then
            MsgBox("Please, enter the numeric value of bf", MsgBoxStyle.Exclamation)
            tbinf.Focus()
        ElseIf tbblo.Text = "" Or (Not IsNumeric(tbblo.Text)) Then
            MsgBox("Please, enter the numeric value of blo", MsgBoxStyle.Exclamation)
            tbblo.Focus()
        ElseIf tbinlo.Text = "" Or (Not IsNumeric(tbinlo.Text)) Then
            MsgBox("Please, enter the nuneric value of INodes_lo", MsgBoxStyle.Exclamation)
            tbinlo.Focus()
        ElseIf tbbli.Text = "" Or (Not IsNumeric(tbbli.Text)) Then
            MsgBox("Please, enter the numeric value of bli", MsgBoxStyle.Exclamation)
            tbbli.Focus()
        ElseIf tbinli.Text = "" Or (Not IsNumeric(tbinli.Text)) Then
            MsgBox("Please, enter the numeric value of INodes_li", MsgBoxStyle.Exclamation)
            tbinli.Focus()
        ElseIf tbt.Text = "" Or (Not IsNumeric(tbt.Text)) Then
            MsgBox("Please, enter the numeric value of thickness", MsgBoxStyle.Exclamation)
            tbt.Focus()
        ElseIf tbTeta1.Text = "" Or (Not IsNumeric(tbTeta1.Text)) Then
            MsgBox("Please, enter the numeric value of theta", MsgBoxStyle.Exclamation)
            tbTeta1.Focus()
        ElseIf tbTeta2.Text = "" Or (Not IsNumeric(tbTeta2.Text)) Then
            MsgBox("Please, enter the numeric value of theta", MsgBoxStyle.Exclamation)
            tbTeta2.Focus()
        Else
            ' A conversion that throws leaves earlier fields already updated and later ones
            ' unchanged, and the dialog stays open. For example, if bf fails, bw and inw hold the
            ' new values.
            Try
                ' The implicit String-to-Double conversion uses the current culture, so swapping the
                ' dot for its decimal mark makes "2.5" read as 2.5.
                bw = tbbw.Text.Replace(".", DecimalMark())
                inw = tbinw.Text.Replace(".", DecimalMark())
                bf = tbbf.Text.Replace(".", DecimalMark())
                inf = tbinf.Text.Replace(".", DecimalMark())
                blo = tbblo.Text.Replace(".", DecimalMark())
                inlo = tbinlo.Text.Replace(".", DecimalMark())
                bli = tbbli.Text.Replace(".", DecimalMark())
                inli = tbinli.Text.Replace(".", DecimalMark())
                t = tbt.Text.Replace(".", DecimalMark())
                teta1 = tbTeta1.Text.Replace(".", DecimalMark())
                teta2 = tbTeta2.Text.Replace(".", DecimalMark())
                ' This line runs only after all eleven assignments succeed, so ShowDialog returns
                ' OK only with every field freshly set.
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                ' The message does not name the box that failed, and none of the boxes gets focus
                ' here.
                MsgBox("Error, please verify all inputs", MsgBoxStyle.Critical)
            End Try
        End If
    End Sub


End Class
