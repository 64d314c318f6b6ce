' Runs the external program GBT.exe and shows its text results on the form: single values go to
' labels, and per-mode coordinate blocks are drawn over the member lines in a picture box. LeOut1
' and LeOut2 fill the shared arrays Out1a and Out2 and the counts nt, N1 and N2. Every redraw then
' runs leDef, CriaEspLst and GeraImagem in that order with the same N, passing data through Def
' and EspList. Handlers step through modes, switch between the two blocks and open matrix views. A
' typed list of modes is checked, kept in ntList and written to a file; figure data is read and
' log-spaced lengths are built.
Imports System.Drawing.Drawing2D

Partial Public Class Form0

    ''' <summary>
    ''' Runs GBT.exe from the calc subfolder of the current directory, and the calling thread waits
    ''' until it exits. A nonzero n is passed as the only argument; n = 0 starts it with none. The
    ''' window style is hidden for every n except 2.
    ''' </summary>
    Public Sub CallGbt(ByVal n As Short)
        Dim calc As New System.Diagnostics.Process()
        Dim dir As String
        dir = IO.Directory.GetCurrentDirectory()
        ' The readers build their paths from the current directory, so it has to be restored once
        ' GBT.exe exits or fails to start.
        IO.Directory.SetCurrentDirectory(dir + "\calc")
        calc.StartInfo.FileName = "GBT.exe"
        If n <> 0 Then
            ' Arguments is a String, so n is converted to its decimal text, e.g. 3 becomes "3".
            calc.StartInfo.Arguments = n
        End If

        If n <> 2 Then
            calc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        End If
        calc.StartInfo.CreateNoWindow = True
        Try
            calc.Start()
            calc.WaitForExit()
        Finally
            calc.Dispose()
            IO.Directory.SetCurrentDirectory(dir)
        End Try
    End Sub
    Public Sub LoadSheet2()
        Dim s As Short
        Dim Text1 As String
        ' LeOut1 must run first: LeOut2 needs nt, which LeOut1 takes from the first line of its
        ' file, to find where N2 is stored.
        LeOut1()
        LeOut2()
        Modo = 1
        ComboBox1.Items.Clear()
        Text1 = ""
        ' All nt modes start selected: ntList holds 1..nt and the text box lists them, e.g. nt = 3
        ' gives "1 2 3 ".
        ReDim ntList(nt - 1)
        For s = 1 To nt
            ComboBox1.Items.Add(s)
            ntList(s - 1) = s
            Text1 = Text1 + s.ToString() + " "
        Next s
        ' 1S keeps the value a Short, so it equals the boxed Short items added above; an Integer 1
        ' would match no item. The change raises ComboBox1_SelectedIndexChanged, which already
        ' draws mode 1 by the radio button choice; the calls below then draw it from the first
        ' block.
        ComboBox1.SelectedItem = 1S
        tbModVals.Text = Text1
        leDef(True, Modo)
        CriaEspLst(N1)
        GeraImagem(N1)
        ' Entry 0 of Out1a is nt and entry 10 is not shown; entries 1–9, 11 and 12 fill the labels
        ' after ConvVal rounds them to four decimals.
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
    ''' Reads the first output file into Out1a, one entry per CR-separated line, and takes nt from
    ''' entry 0. If the file can't be read, a message is shown and Out1a and nt keep their earlier
    ''' values.
    ''' </summary>
    Public Sub LeOut1()

        Dim FileReader As IO.StreamReader
        Dim FullText As String
        Dim s As Short

        Dim sep(0) As Char
        ' With CRLF line ends, splitting on CR alone leaves the LF at the start of the next entry.
        sep(0) = Chr(13)

        Try
            FileReader = IO.File.OpenText(IO.Directory.GetCurrentDirectory + FileOut1a)
            FullText = FileReader.ReadToEnd()
            FileReader.Close()
            Out1a = FullText.Split(sep)
            nt = CInt(Out1a(0))

            For s = 0 To Out1a.Length - 1
                Out1a(s) = Out1a(s)
            Next
        Catch ex As Exception
            MsgBox("Error, can't read output files", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Out2 holds N1 in entry 0, then nt blocks of 2·N1 lines, then N2, then nt blocks of 2·N2
    ''' lines. N2's index is N1·nt·2 + 1; with N1 = 3 and nt = 4 that is 25.
    ''' </summary>
    Public Sub LeOut2()

        Dim FileReader As IO.StreamReader
        Dim FullText As String
        Dim s As Short

        Dim sep(0) As Char
        sep(0) = Chr(13)

        Dim sep2(0) As Char
        sep2(0) = Chr(35)

        Try
            FileReader = IO.File.OpenText(IO.Directory.GetCurrentDirectory + FileOut2)
            FullText = FileReader.ReadToEnd()
            FileReader.Close()
            Out2 = FullText.Split(sep)
            N1 = CInt(Out2(0))
            N2 = CInt(Out2(N1 * nt * 2 + 1))
        Catch ex As Exception
            MsgBox("Error, can't read output files", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Copies one mode's block of Out2 into Def, three numbers per line. TDefPlano picks the first
    ''' set (2·N1 lines) or the second (2·N2 lines); NModo is 1-based. Example with N1 = 3, nt = 4
    ''' and mode 2: the first set starts at 1·3·2 + 1 = 7 and covers entries 7–12; with N2 = 5, the
    ''' second set starts at 3·4·2 + 2 + 1·5·2 = 36.
    ''' </summary>
    Public Sub leDef(ByVal TDefPlano As Boolean, ByVal NModo As Short)
        Dim s, i As Short
        Dim vString As String()
        Dim sep(0) As Char
        Dim Base, nLinhas As Short
        sep(0) = Chr(35)
        Base = NModo - 1
        If TDefPlano Then
            nLinhas = N1 * 2
            Base = N1 * Base
            Base = Base * 2
            Base = Base + 1
        Else
            nLinhas = N2 * 2
            ' The +2 skips entry 0 (N1) and the N2 line that follows the first set.
            Base = N1 * nt * 2 + 2 + Base * N2 * 2
        End If
        ' Def gets nLinhas + 1 rows and four columns; only rows 0 to nLinhas − 1 and columns 0–2
        ' are filled, and the drawing code reads only those.
        ReDim Def(nLinhas, 3)

        For s = 0 To nLinhas - 1
            ' TTrim joins the line's space-separated fields with '#' and turns '.' into the
            ' decimal mark, so CDbl parses them in the current culture; a line with fewer than
            ' three fields throws here, and leDef does not catch it.
            vString = TTrim(Out2(s + Base), sep(0)).Split(sep)
            Def(s, 0) = CDbl(vString(0))
            Def(s, 1) = CDbl(vString(1))
            Def(s, 2) = CDbl(vString(2))
        Next
    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        pickall()

    End Sub
    ''' <summary>
    ''' Selects every mode again, overwriting ntList with 1..nt and the text box with the same
    ''' numbers, e.g. "1 2 " for nt = 2.
    ''' </summary>
    Public Sub pickall()
        Dim i As Short
        Dim vstr As String
        vstr = ""
        ReDim ntList(nt - 1)
        For i = 0 To ntList.Length - 1
            ntList(i) = i + 1
            vstr = vstr + ntList(i).ToString() + " "
        Next
        tbModVals.Text = vstr
    End Sub
    ''' <summary>
    ''' Builds EspList from the distinct third-column values of Def's even rows 0, 2, …, 2N − 2, one
    ''' row per segment. Sorting after each step keeps the list ordered, which BinarySearch needs
    ''' both here and in GeraImagem. Example: 0.5, 0.2, 0.5 gives [0.2, 0.5]. Run it after leDef,
    ''' with the same N.
    ''' </summary>
    Public Sub CriaEspLst(ByVal N As Short)

        Dim s, i As Short
        EspList = New ArrayList()
        For s = 0 To N * 2 - 1 Step 2
            i = EspList.BinarySearch(Def(s, 2))
            If i < 0 Then
                EspList.Add(Def(s, 2))
            End If
            EspList.Sort()
        Next

    End Sub
    Public Function ConvVal(ByVal str As String) As String

        ' The dot becomes the culture's decimal mark before CDbl, and a comma goes back to a dot;
        ' "12.345678" shows as "12.3457".
        str = str.Replace(".", DecimalMark())
        str = Math.Round(CDbl(str), 4).ToString()
        str = str.Replace(",", ".")
        Return str

    End Function
    ''' <summary>
    ''' Trims the string and turns '.' into the culture's decimal mark. Each run of spaces becomes one
    ''' sep. Example: " 1.5 -2 3 " with '#' gives "1,5#-2#3" where that mark is ','. Only ' ' counts
    ''' as blank.
    ''' </summary>
    Public Function TTrim(ByVal str As String, ByVal sep As Char) As String
        Dim no_branco As Boolean
        Dim i As Short

        TTrim = ""
        str = str.Trim
        str = str.Replace(".", DecimalMark())
        For i = 0 To str.Length - 1
            If str.Chars(i) <> " "c Then
                TTrim = TTrim + str.Chars(i)
                ' no_branco marks that the last character kept was not a space, so only the first
                ' space of a run adds a sep.
                no_branco = True
            Else
                If no_branco Then
                    TTrim = TTrim + sep
                    no_branco = False
                End If
            End If
        Next

    End Function
    ''' <summary>
    ''' Draws on the surface from GetGraf(2): first the member lines from Linhas, X and Y in gold,
    ''' then N segments from the Def rows in red. Both sets use one matrix fitted to Def's bounds.
    ''' Line widths come from the rank of each value in TickLst or EspList.
    ''' </summary>
    Public Sub GeraImagem(ByVal N As Short)

        Dim P, Q As Double
        Dim Lag2X, Lag2Y As Double
        Dim font1 As Font      ' Declare a font.
        Dim g As Graphics

        Dim i, cor As Integer
        Dim valores As Double()
        Dim XMax, XMin, YMax, YMin As Double
        Dim Lag1 As Double
        Dim Lag2 As Double

        Dim Plag1 As Pen
        Dim myPathArray(nLinhas) As GraphicsPath
        Dim myPathArray2(N) As GraphicsPath
        Dim myPath, myPath2 As GraphicsPath

        Dim myMatrix, myMatrix2 As New Drawing2D.Matrix

        Dim nx, ny As Double
        Dim fatorarrux, fatoraruxY As Double
        font1 = New Font("Arial", 16) ' Create a font.

        Dim AB(N * 2) As Drawing.PointF
        Dim AL1(3), AL2(3) As Drawing.PointF

        ReDim valores(4)

        valores = LimsDef(N)
        XMax = valores(0)
        XMin = valores(1)
        YMax = valores(2)
        YMin = valores(3)
        ' When every Def point shares one x, the width is zero, so the bounds come from the node
        ' coordinates X and Y instead.
        If XMax = XMin Then
            XMax = MaxVect(X)
            XMin = MinVect(X)
            YMax = MaxVect(Y)
            YMin = MinVect(Y)
        End If

        P = XMax - XMin
        ' A zero span becomes 1 so the divisions below stay finite.
        If P = 0 Then P = 1
        Q = YMax - YMin
        If Q = 0 Then Q = 1
        ' The factors give both axes the same scale: PictureBox2.Height divided by the larger
        ' span. With P = 2 and Q = 4, nx = 0.5, so x scales by W/2·0.5·H/W = H/4 and y by H/4.
        ' With P = 4 and Q = 2, both are again H/4, so the shape keeps its proportions.
        nx = P / Q
        If nx < 1 Then
            fatorarrux = nx
            fatoraruxY = 1
        Else
            fatorarrux = 1
            fatoraruxY = Q / P
        End If

        Lag1 = (XMax - XMin) * 0.3
        Lag2 = (XMax - XMin) * 0.3
        '------------------------
        AL1(0) = New Drawing.PointF(XMax, YMax)
        AL1(1) = New Drawing.PointF(XMin, YMax)
        AL1(2) = New Drawing.PointF(XMax + Lag1, YMax)

        AL2(0) = New Drawing.PointF(0, YMin)
        AL2(1) = New Drawing.PointF(0, YMax)
        AL2(2) = New Drawing.PointF(0, YMin - Lag2)

        Plag1 = New Pen(Color.Gold, 2)

        g = GetGraf(2)
        g.Clear(Me.PictureBox1.BackColor)

        ' Graphics transforms prepend by default, so points are first shifted by half of
        ' PictureBox1's size and then halved. The origin lands at a quarter of its width and
        ' height, and everything, pen widths included, is drawn at half size.
        g.ScaleTransform(0.5, 0.5)
        g.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)

        Dim fatorW_H As Double
        fatorW_H = PictureBox2.Height / PictureBox2.Width

        myMatrix.Scale(PictureBox2.Width / P * fatorarrux * fatorW_H, PictureBox2.Height / Q * fatoraruxY)
        myMatrix2.Scale(PictureBox2.Width / P * fatorarrux * fatorW_H, PictureBox2.Height / Q * fatoraruxY)

        ' Matrix.Translate also prepends, so x − XMin is taken before scaling. y needs no shift,
        ' because it is mirrored to YMax − y first, which runs from 0 at the top.
        myMatrix.Translate(-XMin, 0)
        myMatrix2.Translate(-XMin, -YMin)

        For cor = 0 To nLinhas - 1
            myPath = New GraphicsPath()
            ' The NodeI and NodeJ columns of Linhas are 1-based node numbers into X and Y.
            nx = X(Linhas(cor, NodeI) - 1)
            ny = Y(Linhas(cor, NodeI) - 1)
            ' Screen y grows downward, so y is mirrored against YMax to put larger values higher.
            ny = YMax - ny
            Lag2X = X(Linhas(cor, NodeJ) - 1)
            Lag2Y = YMax - Y(Linhas(cor, NodeJ) - 1)

            myPath.AddLine(New Drawing.PointF(nx, ny), New Drawing.PointF(Lag2X, Lag2Y))
            myPathArray(cor) = myPath
        Next


        ' Rows 2k and 2k + 1 of Def are the two ends of segment k; they use the same matrix as the
        ' lines.
        For cor = 0 To N * 2 - 1
            AB(cor).X = Def(cor, 0)
            AB(cor).Y = YMax - Def(cor, 1)
        Next

        myMatrix.TransformPoints(AB)
        myMatrix.TransformPoints(AL1)
        myMatrix2.TransformPoints(AL2)

        For cor = 0 To nLinhas - 1
            myPathArray(cor).Transform(myMatrix)
        Next

        cor = 0
        For i = 0 To N * 2 - 1 Step 2
            myPath2 = New GraphicsPath()
            myPath2.AddLine(AB(i), AB(i + 1))
            myPathArray2(cor) = myPath2
            cor = cor + 1
        Next

        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault

        For i = 0 To nLinhas - 1
            ' The pen width is twice the 1-based position of the line's Tick value in TickLst,
            ' e.g. the third-smallest value gets width 6 before the half-size transform.
            cor = (TickLst.BinarySearch(Linhas(i, Tick)) + 1) * 2
            Plag1 = New Pen(Color.Gold, cor)
            g.DrawPath(Plag1, myPathArray(i))
        Next

        For i = 0 To N - 1
            ' When CriaEspLst ran on this Def, every Def(2i, 2) is in EspList, so widths are 2, 4,
            ' 6… by rank; with [0.2, 0.5], a 0.5 segment gets width 4.
            cor = (EspList.BinarySearch(Def(2 * i, 2)) + 1) * 2
            Plag1 = New Pen(Color.Red, cor)
            g.DrawPath(Plag1, myPathArray2(i))
        Next

    End Sub
    ''' <summary>
    ''' Scans Def rows 0 to 2N − 1 and returns XMax, XMin, YMax and YMin in entries 0–3; entry 4
    ''' stays 0. Row 0 seeds the bounds, so N = 0 returns row 0's x and y as both bounds.
    ''' </summary>
    Public Function LimsDef(ByVal N As Short) As Double()
        Dim i As Integer
        Dim XMax, XMin, YMax, YMin As Double
        Dim valores(4) As Double

        XMax = Def(0, 0)
        XMin = Def(0, 0)
        YMax = Def(0, 1)
        YMin = Def(0, 1)

        For i = 1 To N * 2 - 1
            If XMax < Def(i, 0) Then XMax = Def(i, 0)
            If XMin > Def(i, 0) Then XMin = Def(i, 0)
            If YMax < Def(i, 1) Then YMax = Def(i, 1)
            If YMin > Def(i, 1) Then YMin = Def(i, 1)
        Next
        valores(0) = XMax
        valores(1) = XMin
        valores(2) = YMax
        valores(3) = YMin
        Return valores
    End Function
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Steps to the next mode, wrapping from nt back to 1, and redraws from the block chosen by
        ' RadioButton1; if the combo box value changes, its own handler redraws too.
        If Modo < nt Then Modo = Modo + 1 Else Modo = 1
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
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Steps back, wrapping from 1 to nt.
        If Modo > 1 Then Modo = Modo - 1 Else Modo = nt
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
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The mode number comes from the selected item. Every mode handler uses the same order,
        ' leDef then CriaEspLst then GeraImagem, with N1 for the first block and N2 for the
        ' second.
        Modo = CType(ComboBox1.SelectedItem, Int16)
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
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' The Modo > 0 check skips drawing until a mode has been set, as LoadSheet2 does.
        If Modo > 0 Then
            If RadioButton1.Checked Then
                leDef(True, Modo)
                CriaEspLst(N1)
                GeraImagem(N1)
                ' Only the checked button's handler draws; unchecking the other raises that
                ' handler, which then does nothing.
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
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        FrmModelSec.ShowDialog()
    End Sub
    ''' <summary>
    ''' Leaves the position and name in the shared fields PosMat and NomeMat and opens FormMatriz
    ''' modally; nothing is passed to the form directly. The buttons below use mat 0–8, which are nt
    ''' positions apart: with IndMat = 10 and nt = 4, mat 2 gives 18.
    ''' </summary>
    Public Sub VerMat(ByVal mat As Short, ByVal nome As String)
        Dim frm As FormMatriz
        frm = New FormMatriz()
        PosMat = IndMat + nt * mat
        NomeMat = nome
        frm.ShowDialog()

    End Sub
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        VerMat(0, "C")
    End Sub
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        VerMat(1, "B")
    End Sub
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        VerMat(2, "D")
    End Sub
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        VerMat(3, "X1")
    End Sub
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        VerMat(4, "X2")
    End Sub
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        VerMat(5, "x3")
    End Sub
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        VerMat(6, "x4")
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        VerMat(7, "Xs1")
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        VerMat(8, "Xs2")
    End Sub
    ''' <summary>
    ''' Rewrites ImpFile2 with the selected modes: the count first, then one mode per line, e.g. 2,
    ''' 1, 3 for ntList {1, 3}; NTC gets the same count. File.Delete doesn't fail when the file is
    ''' missing. ntList must already hold the selection, as ModelSelected leaves it.
    ''' </summary>
    Public Sub GeraImp2()

        Try
            IO.File.Delete(IO.Directory.GetCurrentDirectory() + ImpFile2)
        Catch exp As Exception
            MsgBox("Error", )
        End Try

        Dim FileWriter As IO.StreamWriter
        Dim s As Short
        Try
            FileWriter = IO.File.CreateText(IO.Directory.GetCurrentDirectory + ImpFile2)
            FileWriter.WriteLine(ntList.Length)
            NTC = ntList.Length
            For s = 0 To ntList.Length - 1
                FileWriter.WriteLine(ntList(s))
            Next s

            FileWriter.Close()

        Catch exp As Exception
            Throw exp
        End Try

    End Sub
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' ModelSelected checks the text box and fills ntList before GeraImp2 writes it; nothing
        ' runs when no valid mode remains.
        If ModelSelected() Then
            GeraImp2()
            TabControl1.SelectedIndex = 2
            LeFigs()
            GeraImgForm3()
        End If

    End Sub
    ''' <summary>
    ''' Adds the combo box's mode to the list in tbModVals, or, if the mode is already there,
    ''' replaces the list with that mode alone. Duplicates and numbers outside 1..nt are dropped
    ''' without a message; a non-number shows the message and leaves the text unchanged. Example
    ''' with nt = 4 and text "3  1 3 9": combo 2 gives " 1 2 3", combo 3 gives " 3".
    ''' </summary>
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        Dim vectchar As String()
        Dim i As Short
        Dim vString As String
        Dim sep(0) As Char
        sep(0) = Chr(32)

        Dim vspc As Short
        Dim vect As New ArrayList()
        vString = TTrim(tbModVals.Text, Chr(32)) 'Trim from double empty spaces
        vectchar = vString.Split(sep)

        Try
            ' Empty text splits into one empty string, so it is skipped rather than passed to
            ' CInt.
            If vString <> "" Then
                For i = 0 To vectchar.Length - 1
                    vspc = CInt(vectchar(i))
                    If Not vect.Contains(vspc) Then
                        If vspc >= 1 And vspc <= nt Then
                            vect.Add(vspc)
                        End If
                    End If
                Next i
            End If
            vspc = CInt(ComboBox1.Text)
            If Not vect.Contains(vspc) Then
                vect.Add(vspc)
            Else
                vect.Clear()
                vect.Add(vspc)
                tbModVals.Focus()
            End If
            vect.Sort()
            vString = ""
            For i = 0 To vect.Count - 1
                ' Each number gets a leading space, so the text starts with one; TTrim removes it
                ' on the next parse.
                vString = vString + " " & vect(i)
            Next i
            tbModVals.Text = vString
        Catch ex As Exception
            MsgBox("All number in Mode Selection text box must be integers between 1 and " + nt.ToString() + ".", MsgBoxStyle.Information)
            tbModVals.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Parses tbModVals as Button63_Click does, but each out-of-range number shows its own message
    ''' before it is dropped. The sorted distinct modes replace ntList and are written back to the
    ''' box. Returns True only when at least one mode remains. A non-number shows a message, leaves
    ''' ntList unchanged and returns False, the function's default value.
    ''' </summary>
    Public Function ModelSelected() As Boolean
        Dim vectchar As String()
        Dim i As Short
        Dim vString As String
        Dim sep(0) As Char
        sep(0) = Chr(32)

        Dim vspc As Short
        Dim vect As New ArrayList()
        vString = TTrim(tbModVals.Text, Chr(32)) 'Trim from double empty spaces
        vectchar = vString.Split(sep)

        Try
            If vString <> "" Then
                For i = 0 To vectchar.Length - 1
                    vspc = CInt(vectchar(i))

                    If Not vect.Contains(vspc) Then
                        If vspc >= 1 And vspc <= nt Then
                            vect.Add(vspc)
                        Else
                            Dim tvect(4) As String
                            tvect(0) = "The selected model "
                            tvect(1) = vspc.ToString()
                            tvect(2) = " will be removed. All number in Model Selection text box must be integers between 1 and "
                            tvect(3) = nt.ToString
                            tvect(4) = "."
                            MsgBox(String.Concat(tvect), MsgBoxStyle.Information)
                            tbModVals.Focus()
                        End If

                    End If
                Next i
            End If
            vect.Sort()
            vString = ""
            ' With no valid modes, vect.Count − 1 is −1, which makes ntList an empty array.
            ReDim ntList(vect.Count - CInt(1))
            For i = 0 To vect.Count - 1
                vString = vString + " " & vect(i)
                ntList(i) = vect(i)
            Next i
            tbModVals.Text = vString
            If vect.Count > 0 Then
                ModelSelected = True
            Else
                MsgBox("Please, select the models!", MsgBoxStyle.Information)
                ModelSelected = False
            End If
        Catch ex As Exception
            MsgBox("All number in Model Selection text box must be integers between 1 and " + nt.ToString() + ".", MsgBoxStyle.Information)
            tbModVals.Focus()
        End Try
    End Function
    Public Sub loadSheet3()
        NumericN = 0
        NumericNx = 0
    End Sub
    Public Function FigNSegs(ByVal i As Short) As Short
        ' i is 1-based: figure 1 reads row 0 of FigsInf.
        FigNSegs = FigsInf(i - 1, 0)
    End Function
    Public Function FigColor(ByVal cor As Short) As Color
        ' Codes 1–4 map to colors; any other code leaves the result at its default value,
        ' Color.Empty.
        Select Case cor
            Case 1 : FigColor = Color.Blue
            Case 2 : FigColor = Color.Gold
            Case 3 : FigColor = Color.Silver
            Case 4 : FigColor = Color.White
        End Select
    End Function
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Dim s As Short
        Dim vString As String
        Dim Lin, Lout As Double
        Dim NL As Short
        Dim vl As Double

        ' When the dialog returns 1 (DialogResult.OK), fills vLog with NL lengths spaced evenly on
        ' a log scale from FromLen to ToLen and shows them with dots as decimal marks. Example: 1
        ' to 100 with NL = 3 gives 1, 10, 100, so tbLength reads " 1 10 100".
        If frmLenLog.ShowDialog() = 1 Then
            vString = ""

            Lin = FormLenLog.FromLen
            Lout = FormLenLog.ToLen
            NL = FormLenLog.NLen
            NLen = NL
            ReDim vLog(NL - 1)
            For s = 1 To NL
                ' The exponent is log10(Lout/Lin)·(s − 1)/(NL − 1), so s = 1 gives Lin and s = NL
                ' gives Lout.
                vl = Lin * 10 ^ (Math.Log10(Lout / Lin) * (s - 1) / (NL - 1))
                vLog(s - 1) = vl
                vString = vString + (" " + vl.ToString).Replace(",", ".")
            Next s
            tbLength.Text = vString
        End If

    End Sub
    ''' <summary>
    ''' Loads the whole figures file into FigsTXT, one entry per CR-separated line, for leFig to
    ''' index. If the file can't be read, a message is shown and FigsTXT keeps its earlier content.
    ''' </summary>
    Public Sub LeFigs()

        Dim FileReader As IO.StreamReader
        Dim FullText As String
        Dim s As Short


        Dim sep(0) As Char
        sep(0) = Chr(13)

        Dim sep2(0) As Char
        sep2(0) = Chr(35)

        Try
            FileReader = IO.File.OpenText(IO.Directory.GetCurrentDirectory + FigsFile)

            FullText = FileReader.ReadToEnd()
            FileReader.Close()

            ' Values written with a bare leading dot, like " .5" or "-.5", gain a zero. TTrim
            ' converts the dots later.
            FullText = FullText.Replace(" .", " 0.")
            FullText = FullText.Replace("-.", "-0.")
            FigsTXT = FullText.Split(sep)

        Catch ex As Exception
            MsgBox("Error, can't read figs files", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the rows of figure nFig, counted from 0. For each figure, FigsTXT holds a line with
    ''' its count c followed by 2c data lines, so the loop skips 1 + 2c lines per earlier figure.
    ''' Each row gets three numbers plus FigCor(nFig) in column 3; column 4 stays 0.
    ''' </summary>
    Public Function leFig(ByVal nFig As Short) As Double(,)
        Dim i, nLinhas As Short
        Dim big(,) As Double
        Dim vString As String()

        Dim sep(0) As Char
        sep(0) = Chr(35)
        i = 0
        nLinhas = 0
        For s As Short = 0 To nFig - 1
            nLinhas = nLinhas + CInt(Trim(FigsTXT(i))) * 2
            ' i is the data lines skipped plus the count lines passed. With counts 2 and 1, i is 5
            ' after the first figure and 8 after the second, so figure 1's rows are entries 6–7.
            i = nLinhas + s + 1
        Next
        nLinhas = CInt(Trim(FigsTXT(i))) * 2
        ReDim big(nLinhas - 1, 4)
        i = i + 1
        For s As Short = 0 To nLinhas - 1
            vString = TTrim(FigsTXT(s + i), sep(0)).Split(sep)
            big(s, 0) = CDbl(vString(0))
            big(s, 1) = CDbl(vString(1))
            big(s, 2) = CDbl(vString(2))
            big(s, 3) = FigCor(nFig)
        Next s
        leFig = big
    End Function

End Class
