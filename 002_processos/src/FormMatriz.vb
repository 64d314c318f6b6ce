' Shows a square numeric matrix, taken from Form0's output text, in a grid. A DataTable gets a
' row-number column plus Form0.nt value columns, a grid style is mapped onto it, and nt text lines
' starting at Form0.PosMat are parsed into its rows. The Load handler runs these steps in that
' order, since styling binds the table to the grid and filling needs its columns.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data


Public Class FormMatriz

    Private tbMat As DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub InitMat()
        Dim ci As Short
        tbMat = New DataTable("tbMat")
        Dim Colu As New DataColumn("spc")

        Colu.DataType = System.Type.GetType("System.String")
        tbMat.Columns.Add(Colu)

        ' Value columns are named "1" to nt, so styleMat can map its column styles to them by the
        ' same names.
        For ci = 1 To Form0.nt
            Colu = New DataColumn(CStr(ci))
            Colu.DataType = System.Type.GetType("System.String")
            tbMat.Columns.Add(Colu)
        Next
    End Sub

    Public Sub styleMat()
        Dim TableStyle1 As New DataGridTableStyle
        Dim TextBoxColumn1 As DataGridTextBoxColumn
        TextBoxColumn1 = New DataGridTextBoxColumn
        TableStyle1.MappingName = "tbMat"

        TextBoxColumn1.MappingName = "spc"
        TextBoxColumn1.HeaderText = " "
        TextBoxColumn1.Alignment = HorizontalAlignment.Left
        TextBoxColumn1.Width = 25
        TableStyle1.GridColumnStyles.Add(TextBoxColumn1)

        Dim ci As Short
        For ci = 1 To Form0.nt
            TextBoxColumn1 = New DataGridTextBoxColumn
            TextBoxColumn1.MappingName = CStr(ci)
            TextBoxColumn1.HeaderText = CStr(ci)
            TextBoxColumn1.Alignment = HorizontalAlignment.Center
            TextBoxColumn1.Width = 65
            TableStyle1.GridColumnStyles.Add(TextBoxColumn1)
        Next

        DataGrid1.TableStyles.Add(TableStyle1)
        DataGrid1.DataSource = tbMat
    End Sub

    Public Sub FillTbMat()
        Dim r, s As Short
        Dim str() As String
        Dim row As DataRow
        Dim Sep() As Char = {"#"c}
        Dim content As String
        Dim spc As Short = 0

        ' Reads nt lines, Out1a(PosMat) through Out1a(PosMat + nt - 1), and makes one table row
        ' from each.
        For r = Form0.PosMat To Form0.nt + Form0.PosMat - 1
            content = Form0.Out1a(r)
            content = content.Trim()
            ' Bare decimals get a leading zero and points become the culture's decimal mark for
            ' CDbl, then go back to points for display; "-.25" becomes "-0,25" and shows as "-0.25".
            content = content.Replace(" .", " 0.")
            content = content.Replace("-.", "-0.")
            content = content.Replace(".", DecimalMark())
            ' Wide gaps become "#", TTrim turns the remaining space runs into "#", and then
            ' repeated marks collapse: "a" plus ten spaces plus "b" gives "a# b", then "a##b",
            ' then "a#b".
            content = content.Replace("         ", "#")

            content = TTrim(content, "#"c)
            content = content.Replace("###", "#")
            content = content.Replace("##", "#")

            str = content.Split(Sep)
            row = tbMat.NewRow()

            spc = spc + 1
            row("spc") = CStr(spc)
            For s = 0 To Form0.nt - 1
                ' The round trip through CDbl and CStr reformats each token's digits under the
                ' current culture, and then any commas turn back into points.
                content = CStr(CDbl(str(s)))
                row(s + 1) = content.Replace(",", ".")
            Next

            tbMat.Rows.Add(row)
        Next
    End Sub

    Private Sub FormMatriz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitMat()
        styleMat()
        FillTbMat()
        Me.Text = "Matrix: " & Form0.NomeMat
    End Sub

    ''' <summary>
    ''' Copies the trimmed text and replaces each run of spaces with one sep placed after the
    ''' preceding non-space character, so "1.5   -2" with "#" gives "1.5#-2". Existing sep
    ''' characters count as non-space, so a space run after one can produce doubled separators.
    ''' </summary>
    Public Function TTrim(ByVal str As String, ByVal sep As Char) As String
        Dim s As Short
        Dim result As String = ""
        Dim strTemp As String = str.Trim()
        Dim islastspace As Boolean

        For s = 0 To strTemp.Length - 1
            If (strTemp.Chars(s) <> " "c) Then
                result = result & strTemp.Chars(s)
                islastspace = True
            Else
                If (islastspace = True) Then
                    result = result & sep
                    islastspace = False
                End If
            End If
        Next

        Return result
    End Function

End Class
