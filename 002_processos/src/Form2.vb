' Reads two text result files into line arrays, shows the first file's section properties in
' labels and draws one mode's deformed shape into PictureBox1. Form2_Load reads both files. Then
' leDef copies one mode's block of Out2 into Def, CriaEspLst ranks the third column of Def, and
' GeraImagem draws each pair of rows as a segment whose pen width follows that rank. The mode
' buttons, the combo box and the radio buttons repeat that leDef, CriaEspLst, GeraImagem order
' with N1 or N2, and each step reads what the one before wrote. The matrix buttons only set shared
' fields and open FormMatriz.
Imports System.Drawing.Drawing2D
Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Row of Out2 where the first matrix starts; VerMat offsets each later matrix by nt rows.
    ''' </summary>
    Const IndMat As Short = 14
    ''' <summary>
    ''' Number of modes, read from the first line of the first file; it bounds Modo and the combo
    ''' items, and sizes the mode blocks of Out2.
    ''' </summary>
    Public Shared nt As Integer
    Public Shared ntList() As Short
    Public Shared FTModSel As Boolean
    ''' <summary>
    ''' Lines of the first result file split on Cr; index 0 holds nt and later lines feed the
    ''' property labels.
    ''' </summary>
    Public Shared Out1a() As String
    ''' <summary>
    ''' Posição da Matriz em Out2[]
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared PosMat As Short
    Public Shared NomeMat As String
    Private N1 As Short ' NUM de nós da Secção
    Private N2 As Short ' NUM de nós do Nó secundário
    Private Def As Double(,) ' Deformada: x,y,s
    ''' <summary>
    ''' Current 1-based mode. It is 0 until Form2_Load sets it, so the Resize and radio handlers,
    ''' which test Modo &gt; 0, do nothing before the files are read.
    ''' </summary>
    Private Modo As Short
    ''' <summary>
    ''' Lines of the second result file: N1, the per-mode blocks, N2, then the rows addressed by
    ''' PosMat.
    ''' </summary>
    Private Out2() As String
    ''' <summary>
    ''' Sorted distinct third-column values of the current Def, rebuilt by CriaEspLst and read by
    ''' GeraImagem for pen widths.
    ''' </summary>
    Private EspList As ArrayList

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FrmModelSec.ShowDialog()
    End Sub

    ''' <summary>
    ''' One instance lives with this form and is reused on each Button1 click, since a dialog closed
    ''' after ShowDialog is hidden, not disposed.
    ''' </summary>
    Private FrmModelSec As New FormModeSelec2

    ''' <summary>
    ''' Splitting on Cr alone leaves a leading Lf on each later line when the file uses CrLf. A
    ''' failure to open, read or convert is shown in a message box instead of propagating.
    ''' </summary>
    Public Sub LeOut1a()
        Dim Ficheiro As System.IO.StreamReader
        Dim Texto As String
        Dim SepLn(0) As Char
        Dim i As Short
        SepLn(0) = ControlChars.Cr

        Try
            Ficheiro = System.IO.File.OpenText(System.IO.Directory.GetCurrentDirectory & FileOut1a)
            Texto = Ficheiro.ReadToEnd
            Ficheiro.Close()
            Out1a = Texto.Split(SepLn)
            nt = CInt(Out1a(0))
            For i = 0 To Out1a.Length - 1
                Out1a(i) = Out1a(i)
            Next
        Catch e As Exception
            MsgBox("Error, can't read output files", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Out2 holds N1, then nt blocks of N1*2 rows, then N2 at row N1*nt*2+1, so LeOut1a must run
    ''' first to set nt. With N1 = 10 and nt = 3, N2 is read from row 61.
    ''' </summary>
    Public Sub LeOut2()
        Dim Ficheiro As System.IO.StreamReader
        Dim Texto As String
        Dim SepLn(0) As Char, Sep(0) As Char
        Dim i As Short
        SepLn(0) = ControlChars.Cr
        Sep(0) = "#"

        Try
            Ficheiro = System.IO.File.OpenText(System.IO.Directory.GetCurrentDirectory & FileOut2)
            Texto = Ficheiro.ReadToEnd
            Ficheiro.Close()
            Out2 = Texto.Split(SepLn)
            N1 = CInt(Out2(0))
            N2 = CInt(Out2(N1 * nt * 2 + 1))
        Catch e As Exception
            MsgBox("Error, can't read output files", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' With N1 = 10, nt = 3, N2 = 5 and NModo = 2, the section view reads rows 21 to 40 and the
    ''' secondary view rows 72 to 81, just after the N2 row and the first mode's 10 rows.
    ''' </summary>
    Public Sub leDef(ByVal TDefPlano As Boolean, ByVal NModo As Short)
        'NModo = NModo Modo+1, ie EV1=1
        Dim LineDefList() As String
        Dim NumLinhas As Short, ICBar As Short
        Dim Sep(0) As Char
        Dim i As Short
        Sep(0) = "#"
        Dim NMd As Short = CShort(NModo - 1)
        If TDefPlano Then
            NumLinhas = CShort(N1 * 2)
            ICBar = CShort(N1 * NMd * 2 + 1)
        Else
            NumLinhas = CShort(N2 * 2)
            ICBar = CShort(N1 * nt * 2 + 2 + NMd * N2 * 2)
        End If
        ' ReDim takes upper bounds, so Def gets NumLinhas+1 rows and four columns; only three
        ' columns of the first NumLinhas rows are filled.
        ReDim Def(NumLinhas, 3)
        For i = 0 To NumLinhas - 1
            LineDefList = TTrim(Out2(CShort(i + ICBar)), "#").Split(Sep)
            Def(CShort(i), 0) = CDbl(LineDefList(0))
            Def(CShort(i), 1) = CDbl(LineDefList(1))
            Def(CShort(i), 2) = CDbl(LineDefList(2))
        Next
        ' Shows the starting row in Out2 of the block just read.
        LBInd.Text = CStr(ICBar)
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        LeOut1a()
        LeOut2()
        Modo = 1
        For i = 1 To CShort(nt)
            ComboBox1.Items.Add(i)
        Next
        ' Items were added as Short, so 1S is needed to match. The change raises
        ' SelectedIndexChanged, which already loads and draws mode 1 before the calls below.
        ComboBox1.SelectedItem = 1S
        leDef(True, Modo)
        CriaEspLst(N1)
        GeraImagem(N1)
        LBA.Text = ConvVal(Out1a(1))
        LBI1.Text = ConvVal(Out1a(2))
        LBI2.Text = ConvVal(Out1a(3))
        LBG.Text = ConvVal(Out1a(4))
        LBJ.Text = ConvVal(Out1a(5))
        LBxcg.Text = ConvVal(Out1a(6))
        LBycg.Text = ConvVal(Out1a(7))
        LBxsc.Text = ConvVal(Out1a(8))
        LBysc.Text = ConvVal(Out1a(9))
        LBb1.Text = ConvVal(Out1a(11))
        LBb2.Text = ConvVal(Out1a(12))
    End Sub

    ''' <summary>
    ''' Redraws at the new size with the segment count of the selected view; errors raised during
    ''' layout are ignored.
    ''' </summary>
    Private Sub Form2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If Modo > 0 Then
                If RadioButton1.Checked Then
                    GeraImagem(N1)
                Else
                    GeraImagem(N2)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        VerMat(0, "C")
    End Sub

    Public Function ConvVal(ByVal str As String) As String
        Dim STR2 As String
        ' Points become the culture's decimal mark before CDbl and commas become points after
        ' ToString, so the label always shows a point as decimal mark.
        STR2 = str.Replace(".", DecimalMark())
        STR2 = CDbl(STR2).ToString
        STR2 = STR2.Replace(",", ".")
        Return STR2
    End Function

    ''' <summary>
    ''' PosMat = 14 + nt*mat, so with nt = 3 matrix 2 ("D") starts at row 20. Both shared fields are
    ''' set before ShowDialog, so they hold this matrix while the dialog is open.
    ''' </summary>
    Public Sub VerMat(ByVal mat As Short, ByVal nome As String)
        Dim FMat As New FormMatriz
        PosMat = CShort(IndMat + nt * mat)
        NomeMat = nome
        FMat.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        VerMat(1, "B")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        VerMat(2, "D")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        VerMat(3, "X1")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        VerMat(4, "X2")
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        VerMat(5, "X3")
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        VerMat(6, "X4")
    End Sub

    ''' <summary>
    ''' Trim drops the Lf left by splitting on Cr alone. Each run of spaces becomes one sep and
    ''' points become the culture's decimal mark, so "  1.5   2 3" gives "1,5#2#3" where that mark is
    ''' ','. Only the space character separates values.
    ''' </summary>
    Public Function TTrim(ByVal str As String, ByVal sep As Char) As String
        Dim out As String = ""
        Dim i As Short, igT As Boolean
        Dim st As String = str.Trim
        st = st.Replace(".", DecimalMark())
        For i = 0 To st.Length - 1
            If st(i) <> " "c Then
                out = out & st(i)
                igT = True
            Else
                If igT Then
                    out = out & sep
                    igT = False
                End If
            End If
        Next
        Return out
    End Function

    ''' <summary>
    ''' Elements 0 to 3 get max x, min x, max y and min y over rows 0 to 2N-1; element 4 stays 0.
    ''' Row 0 seeds all four, so Def needs at least one row even when N is 0.
    ''' </summary>
    Public Function LimsDef(ByVal N As Short) As Double()
        Dim i As Integer
        Dim LmX(4) As Double
        Dim X1 As Double = Def(0, 0), X2 As Double = Def(0, 0)
        Dim Y1 As Double = Def(0, 1), Y2 As Double = Def(0, 1)
        For i = 1 To 2 * N - 1
            If X1 < Def(i, 0) Then X1 = Def(i, 0)
            If X2 > Def(i, 0) Then X2 = Def(i, 0)
            If Y1 < Def(i, 1) Then Y1 = Def(i, 1)
            If Y2 > Def(i, 1) Then Y2 = Def(i, 1)
        Next
        LmX(0) = X1
        LmX(1) = X2
        LmX(2) = Y1
        LmX(3) = Y2
        Return LmX
    End Function

    ''' <summary>
    ''' A new bitmap of the box's current size replaces the image on each call, so each drawing
    ''' starts blank and fits a resized box.
    ''' </summary>
    Public Function GetGraf() As Graphics
        'Sets and returns a graphics object to draw on se PictureBox1
        Dim bmp As New Bitmap(CInt(PictureBox1.Width), CInt(PictureBox1.Height))
        PictureBox1.Image = bmp
        Dim g As Graphics = Graphics.FromImage(bmp)
        Return g
    End Function

    Public Sub GeraImagem(ByVal N As Short)
        Dim i As Integer
        Dim lims() As Double, X1 As Double, Y1 As Double, X2 As Double, Y2 As Double
        Dim GrP(N) As GraphicsPath
        Dim gr As Graphics
        Dim CP2 As New GraphicsPath, lx As Double, ly As Double
        Dim MSC As Drawing2D.Matrix = New Matrix, MCG As Drawing2D.Matrix = New Matrix
        Dim PV(N * 2) As PointF
        Dim PSC(3) As PointF, PCG(3) As PointF
        Dim MorCG As Double
        Dim b1 As Double, b2 As Double
        Dim ESp As Integer

        ReDim lims(4)
        lims = LimsDef(N)
        X1 = lims(0)
        X2 = lims(1)
        Y1 = lims(2)
        Y2 = lims(3)

        ' A zero extent becomes 1 so the scales below never divide by zero, as when all points
        ' share one x.
        Dim dx As Double = X1 - X2
        If dx = 0 Then dx = 1
        Dim dy As Double = Y1 - Y2
        If dy = 0 Then dy = 1

        MorCG = dx / dy
        Dim Sx As Double
        Dim Sy As Double
        ' With Q below, both axes get the same scale, Height/max(dx, dy). For dx = 2, dy = 4,
        ' Width 300, Height 200: Sx = 0.5, Q = 2/3, x scale = 300/2*0.5*2/3 = 50 and y scale =
        ' 200/4 = 50.
        If MorCG < 1 Then
            Sx = MorCG
            Sy = 1
        Else
            Sx = 1
            Sy = dy / dx
        End If

        b1 = (X1 - X2) * 0.3
        b2 = (X1 - X2) * 0.3


        PSC(0) = New PointF(X1, Y1)
        PSC(1) = New PointF(X2, Y1)
        PSC(2) = New PointF(X1 + b1, Y1)

        PCG(0) = New PointF(0, Y2)
        PCG(1) = New PointF(0, Y1)
        PCG(2) = New PointF(0, Y2 - b2)


        gr = GetGraf()
        gr.Clear(PictureBox1.BackColor)
        ' Both calls prepend, so translation acts before the halving and a point p lands at p/2 +
        ' (Width/4, Height/4).
        gr.ScaleTransform(0.5, 0.5)
        gr.TranslateTransform(CSng(PictureBox1.Width / 2), CSng(PictureBox1.Height / 2))

        Dim Q As Double
        Q = PictureBox1.Height / PictureBox1.Width
        MSC.Scale(CSng(PictureBox1.Width / dx * Sx * Q), CSng(PictureBox1.Height / dy * Sy))
        MCG.Scale(CSng(PictureBox1.Width / dx * Sx * Q), CSng(PictureBox1.Height / dy * Sy))

        ' Translate also prepends, so x is shifted by -X2 before scaling and the leftmost point
        ' lands at x = 0.
        MSC.Translate(-X2, 0)
        MCG.Translate(-X2, -Y2)

        For i = 0 To 2 * N - 1
            PV(i).X = Def(i, 0)
            ' Screen y grows downward, so y is measured down from Y1 to keep larger y higher in
            ' the picture.
            PV(i).Y = Y1 - Def(i, 1)
        Next

        MSC.TransformPoints(PV)
        MSC.TransformPoints(PSC)
        MCG.TransformPoints(PCG)

        Dim cnt As Integer = 0
        ' Rows 2k and 2k+1 of Def are the two ends of segment k, giving N paths.
        For i = 0 To 2 * N - 1 Step 2
            Dim gp As New GraphicsPath
            gp.AddLine(PV(i), PV(i + 1))
            GrP(cnt) = gp
            cnt = cnt + 1
        Next

        gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        gr.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        For i = 0 To N - 1
            ' Width is twice the 1-based rank of the segment's first-row third value in EspList:
            ' with EspList = [1, 3], a 3 draws at width 4 and a 1 at width 2. The search finds it
            ' because EspList was built from these same entries.
            ESp = (EspList.BinarySearch(Def(2 * i, 2)) + 1) * 2
            gr.DrawPath(New Pen(Color.Gold, ESp), GrP(i))
        Next
    End Sub

    ''' <summary>
    ''' Setting SelectedItem also raises SelectedIndexChanged, which loads and draws the same mode
    ''' before the calls below.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Modo < nt Then
            Modo += 1
            ComboBox1.SelectedItem = Modo
            If RadioButton1.Checked Then
                leDef(True, Modo)
                CriaEspLst(N1)
                GeraImagem(N1)
            Else
                leDef(False, Modo)
                CriaEspLst(N2)
                GeraImagem(N2)
            End If
        Else
            MsgBox("nt = " & nt)
        End If
    End Sub

    ''' <summary>
    ''' Steps back, never below mode 1; the combo change redraws as in Button11_Click.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If Modo > 1 Then
            Modo -= 1
            ComboBox1.SelectedItem = Modo
            If RadioButton1.Checked Then
                leDef(True, Modo)
                CriaEspLst(N1)
                GeraImagem(N1)
            Else
                leDef(False, Modo)
                CriaEspLst(N2)
                GeraImagem(N2)
            End If
        Else
            MsgBox("nt = " & 1)
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        VerMat(7, "Xs1")
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        VerMat(8, "Xs2")
    End Sub

    ''' <summary>
    ''' Only the button that became checked reloads, so the event for the one being unchecked does
    ''' nothing.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If Modo > 0 Then
            If RadioButton1.Checked Then
                leDef(True, Modo)
                CriaEspLst(N1)
                GeraImagem(N1)
                RadioButton2.Checked = False
            End If
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If Modo > 0 Then
            If RadioButton2.Checked Then
                leDef(False, Modo)
                CriaEspLst(N2)
                GeraImagem(N2)
                RadioButton1.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' No Modo guard here; the first run comes from Form2_Load after both files are read, so N1, N2
    ''' and Out2 are set.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Modo = CShort(ComboBox1.SelectedItem)
        If RadioButton1.Checked Then
            leDef(True, Modo)
            CriaEspLst(N1)
            GeraImagem(N1)
        Else
            leDef(False, Modo)
            CriaEspLst(N2)
            GeraImagem(N2)
        End If
    End Sub

    ''' <summary>
    ''' BinarySearch needs a sorted list, hence the Sort on each pass; a negative result means
    ''' absent. Values 3, 1, 3 give [3], then [1, 3], and the second 3 is found and skipped.
    ''' </summary>
    Public Sub CriaEspLst(ByVal N As Short)
        Dim i As Short, ix As Short
        EspList = New System.Collections.ArrayList
        For i = 0 To N * 2 - 1 Step 2
            ix = CShort(EspList.BinarySearch(Def(i, 2)))
            If ix < 0 Then EspList.Add(Def(i, 2))
            EspList.Sort()
        Next
    End Sub

End Class
