' Lets the user pick mode numbers as space-separated text, prefilled from Form0.ntList, and on OK
' stores them in Form0.ntList2. Lent parses the box, keeps unique values from 1 to Form0.nt in
' ascending order and writes the result back into the box. The OK button closes the dialog only
' when that parsing succeeds.
Imports System.Collections
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class FormModeSelec2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private LST() As Short
    'Into Form0 > ntList: the selected values could be 
    '                     out of range!
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.PickAll()
    End Sub

    Public Sub PickAll()
        Dim i As Short
        Dim str As String = ""
        For i = 0 To Form0.ntList.Length - 1
            str &= CStr(Form0.ntList(i)) & " "
        Next
        tbModVals.Text = str
    End Sub

    Private Sub FormModeSelec2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim str As String = ""
        ' Form0.FTModeSel2 is cleared below, so the prefill happens only on a load where the flag
        ' was set.
        If Form0.FTModeSel2 Then
            For i = 0 To Form0.ntList.Length - 1
                str &= CStr(Form0.ntList(i)) & " "
            Next
            tbModVals.Text = str
        End If
        Form0.FTModeSel2 = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If (Me.Lent()) Then
            DialogResult = DialogResult.OK
        Else
            MsgBox("Ca't read the values!", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation)
            tbModVals.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Public Function Lent() As Boolean
        Dim i As Short
        Dim isOK As Boolean
        Dim sep() As Char = {" "c}
        Dim valstr As String
        Dim valns() As String
        Dim mybk As New ArrayList
        Dim ientero As Short
        Dim err2 As Exception

        valstr = Module1.TTrim(Me.tbModVals.Text, " "c)
        valns = valstr.Split(sep)

        Try
            If (valstr <> "") Then
                For i = 0 To valns.Length - 1
                    ' A token that CShort cannot convert throws here, so Form0.ntList2 stays as it
                    ' was and Lent returns False.
                    ientero = CShort(valns(i))
                    ' Duplicates and values outside 1 to nt are dropped without notice; with nt =
                    ' 10, "5 2 2 99" keeps only 2 and 5.
                    If Not mybk.Contains(ientero) Then
                        If (ientero >= 1) And (ientero <= Form0.nt) Then
                            mybk.Add(ientero)
                        End If
                    End If
                Next
            End If
            mybk.Sort()

            ' When no value is kept, mybk is empty, so this makes ntList2 a zero-length array and
            ' Lent still returns True.
            ReDim Form0.ntList2(mybk.Count - 1)
            valstr = ""
            For i = 0 To mybk.Count - 1
                ' Each value gets a leading space, so the box then reads " 2 5".
                valstr = valstr & " " & CStr(mybk(i))
                Form0.ntList2(i) = CShort(mybk(i))
            Next
            tbModVals.Text = valstr
            isOK = True
        Catch err2
            isOK = False
        End Try
        Return isOK
    End Function


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Module1.showHelp(FileHelp44, "Help – Deformed Configuration: GBT Modes")
    End Sub

End Class
