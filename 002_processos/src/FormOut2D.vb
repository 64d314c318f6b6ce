' Reads a text file of '#'-separated points into a table, then draws the lines from Form0 in gold
' and consecutive pairs of file points in red onto a bitmap in the picture box. On load, LeOut5
' fills Out5, leDef parses it into Def and the sorted list TickLst, and GeraImagem maps both sets
' of geometry with the same scale and draws them. A line's width comes from the rank of its value
' in an ascending sorted list, so larger values draw thicker. The button copies the finished image
' to the clipboard.
Option Strict Off
Option Explicit On
Partial Public Class FormOut2D
    ''' <summary>
    ''' Raw lines of the output file, split on carriage returns; stays Nothing if the read fails.
    ''' </summary>
    Dim Out5() As String
    ''' <summary>
    ''' One row per line of Out5: x, y and a value in columns 0 to 2; column 3 is never filled.
    ''' </summary>
    Dim Def(,) As Double
    ''' <summary>
    ''' Distinct column-2 values of Def, kept in ascending order so BinarySearch can rank them.
    ''' </summary>
    Dim TickLst As New ArrayList

	Public Sub New()
        MyBase.New()
        '
        'Required by the Windows Form Designer
        '
        InitializeComponent()
    End Sub

    Private Sub FormOut2D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Order matters: leDef parses Out5, and GeraImagem needs Def and TickLst filled. Without
        ' out5.txt there is nothing to draw, and the window closes after LeOut5's message.
        LeOut5()
        If Out5 Is Nothing Then Me.Close() : Exit Sub
        leDef()
        GeraImagem()

    End Sub
    Sub GeraImagem()
        Dim i, f As Integer
        Dim a As Double
        Dim b As Double
        Dim aD As Font

        Dim oGrafico As Graphics

        Dim Elempath(Form0.nLinhas) As System.Drawing.Drawing2D.GraphicsPath
        Dim ElempathVac(CInt(Def.GetLength(0) / 2)) As System.Drawing.Drawing2D.GraphicsPath
        Dim ElPath As System.Drawing.Drawing2D.GraphicsPath
        Dim pElPath As System.Drawing.Drawing2D.GraphicsPath
        ElPath = New System.Drawing.Drawing2D.GraphicsPath
        pElPath = New System.Drawing.Drawing2D.GraphicsPath

        Dim localX() As System.Drawing.PointF
        Dim vectorP() As System.Drawing.PointF
        Dim vectorR() As System.Drawing.PointF
        Dim xform As New System.Drawing.Drawing2D.Matrix
        Dim xfor As New System.Drawing.Drawing2D.Matrix
        Dim w As Integer
        Dim gh() As Double
        Dim valores() As Double

        aD = New Font("Arial", 16)

        ReDim localX(Def.GetLength(0))
        ReDim vectorP(3)
        ReDim vectorR(3)
        ReDim gh(4)
        gh = LimsDef()

        Dim Ximax As Double = gh(0)
        Dim Ximin As Double = gh(1)
        Dim Yimax As Double = gh(2)
        Dim Yimin As Double = gh(3)
        ' Equal x limits mean Def gives no usable width, so the extents of the Form0 nodes are
        ' used instead.
        If Ximax = Ximin Then
            Ximax = Form0.MaxVect(Form0.X)
            Ximin = Form0.MinVect(Form0.X)
            Yimax = Form0.MaxVect(Form0.Y)
            Yimin = Form0.MinVect(Form0.Y)
        End If
        Dim difx As Double = Ximax - Ximin
        ' Zero spans become 1 so the scale divisions below cannot divide by zero.
        If difx = 0 Then difx = 1
        Dim dify As Double = Yimax - Yimin
        If dify = 0 Then dify = 1
        Dim RazAsp As Double = difx / dify
        Dim yix, yax As Double
        Dim xix, xax As Double
        Dim fator1, fator2 As Double
        Dim razaoimg As Double

        ' Both branches give the same scale on both axes, Height divided by the larger span: with
        ' difx=10, dify=5 and a 400-pixel-high box, x and y both scale by 40, so shapes keep their
        ' proportions.
        If RazAsp < 1 Then
            fator1 = RazAsp
            fator2 = 1
        Else
            fator1 = 1
            fator2 = dify / difx
        End If

        a = (Ximax - Ximin) * 0.3
        b = (Ximax - Ximin) * 0.3

        vectorP(0) = New PointF(Ximax, Yimax)
        vectorP(1) = New PointF(Ximin, Yimax)
        vectorP(2) = New PointF(Ximax + a, Yimax)

        vectorR(0) = New PointF(0, Yimin)
        vectorR(1) = New PointF(0, Yimax)
        vectorR(2) = New PointF(0, Yimin - b)

        Dim pen As Pen
        pen = New Pen(Color.Gold, 2)

        oGrafico = GetGraf()
        oGrafico.Clear(System.Drawing.Color.Black)

        ' Translate is prepended, so each point p becomes (p + (W/2, H/2)) * 0.5, and a drawing
        ' filling the box height lands between H/4 and 3H/4.
        oGrafico.ScaleTransform(0.5, 0.5)
        oGrafico.TranslateTransform(PictureBox1.Width / 2, PictureBox1.Height / 2)

        razaoimg = PictureBox1.Height / PictureBox1.Width

        xform.Scale(PictureBox1.Width / difx * fator1 * razaoimg, PictureBox1.Height / dify * fator2) 'reducao menor para x
        xfor.Scale(PictureBox1.Width / difx * fator1 * razaoimg, PictureBox1.Height / dify * fator2)

        xform.Translate(-Ximin, 0)
        ' Matrix calls prepend too, so x becomes (x - Ximin) times the scale; y needs no shift in
        ' xform because it was already turned into Yimax - y, with the largest y at the top.
        xfor.Translate(-Ximin, -Yimin)

        For i = 0 To Form0.nLinhas - 1
            ElPath = New System.Drawing.Drawing2D.GraphicsPath
            ' Linhas holds one-based node numbers, hence the -1 when indexing X and Y.
            xix = Form0.X(CInt(Form0.Linhas(i, Form0.NodeI) - 1))
            yix = Yimax - Form0.Y(CInt(Form0.Linhas(i, Form0.NodeI) - 1))
            xax = Form0.X(CInt(Form0.Linhas(i, Form0.NodeJ) - 1))
            yax = Yimax - Form0.Y(CInt(Form0.Linhas(i, Form0.NodeJ) - 1))
            ElPath.AddLine(New PointF(xix, yix), New PointF(xax, yax))
            Elempath(i) = ElPath
        Next

        For i = 0 To Def.GetLength(0) - 1
            localX(i).X = Def(i, 0)
            localX(i).Y = Yimax - Def(i, 1)
        Next

        xform.TransformPoints(localX)
        xform.TransformPoints(vectorP)
        xfor.TransformPoints(vectorR)

        For i = 0 To Form0.nLinhas - 1
            Elempath(i).Transform(xform)
        Next
        f = 0
        ReDim valores(Def.GetLength(0) - 1)
        ' Def rows are taken in pairs: rows i and i+1 make one red segment, and valores keeps the
        ' value of the first row of each pair.
        For i = 0 To Def.GetLength(0) - 1 Step 2
            pElPath = New System.Drawing.Drawing2D.GraphicsPath
            pElPath.AddLine(localX(i), localX(i + 1))
            ElempathVac(f) = pElPath
            valores(f) = Def(i, 2)
            f = f + 1
        Next

        oGrafico.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        oGrafico.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault

        For i = 0 To Form0.nLinhas - 1
            ' Width is twice the value's rank plus one: a value at index 2 of the sorted list
            ' gives a 6-pixel pen.
            w = (Form0.TickLst.BinarySearch(Form0.Linhas(i, Form0.Tick)) + 1) * 2
            oGrafico.DrawPath(New Pen(Color.Gold, w), Elempath(i))
        Next
        ' The Double bound converts to Integer with rounding, so six Def rows give 1.5, rounded to
        ' 2, and draw three segments.
        For i = 0 To (Def.GetLength(0) - 1) / 2 - 1
            w = (TickLst.BinarySearch(valores(i)) + 1) * 2
            oGrafico.DrawPath(New Pen(Color.Red, w), ElempathVac(i))
        Next

    End Sub
    ''' <summary>
    ''' The new bitmap becomes the picture box image, so everything drawn through the returned
    ''' Graphics shows in the box.
    ''' </summary>
    Function GetGraf() As Graphics
        Dim o_Bitmap As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        PictureBox1.Image = o_Bitmap
        Dim oGrafico As Graphics
        oGrafico = Graphics.FromImage(o_Bitmap)
        Return oGrafico
    End Function
    Sub LeOut5()
        Dim TheFile As IO.StreamReader
        Dim Linita As String
        Dim i As Short
        Dim Res5(0) As Char
        Dim delims5(0) As Char
        Res5(0) = vbCr
        delims5(0) = "#"
        Try
            TheFile = IO.File.OpenText(IO.Directory.GetCurrentDirectory & FileOut5) 'le os dados do 2D
            Linita = TheFile.ReadToEnd
            TheFile.Close()

            ' Splitting on carriage returns only; the element after the last one is usually empty
            ' and leDef skips it.
            Out5 = Linita.Split(Res5)

        Catch excep As Exception
            ' Out5 stays Nothing here, which makes FormOut2D_Load close the form.
            MsgBox("Error, can't read output files", MsgBoxStyle.Critical)
        End Try

    End Sub
    Sub leDef()
        Dim i As Short
        Dim isoVal As Double
        Dim deli(0) As Char
        Dim ws As String()
        Dim ly As Short
        deli(0) = "#"
        ly = Out5.Length - 1
        Dim indexdef As Short
        ' Def gets one more row than the loop fills, so its last row stays zero.
        ReDim Def(ly, 3)
        For i = 0 To ly - 1
            ws = TTrim(Out5(i), "#"c).Split(deli)
            Def(i, 0) = CType(ws(0), Double)
            Def(i, 1) = CType(ws(1), Double)
            Def(i, 2) = CType(ws(2), Double)
            isoVal = Def(i, 2)
            indexdef = TickLst.BinarySearch(isoVal)
            If indexdef < 0 Then
                ' A missing value makes BinarySearch return the complement of its insertion point:
                ' in {1, 3}, 2 gives -2, Not -2 is 1, and the list becomes {1, 2, 3}.
                TickLst.Insert(Not indexdef, isoVal)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns maxX, minX, maxY, minY at indices 0 to 3; Def needs at least one row. Its last row,
    ''' which leDef leaves unfilled, is not counted.
    ''' </summary>
    Function LimsDef() As Double()
        'limites da nova imagem
        Dim i As Integer
        Dim a(4) As Double
        Dim MaxX As Double = Def(0, 0)
        Dim MinX As Double = Def(0, 0)
        Dim MaxY As Double = Def(0, 1)
        Dim MinY As Double = Def(0, 1)
        For i = 0 To Def.GetLength(0) - 2
            If MaxX < Def(i, 0) Then
                MaxX = Def(i, 0)
            End If
            If MinX > Def(i, 0) Then
                MinX = Def(i, 0)
            End If
            If MaxY < Def(i, 1) Then
                MaxY = Def(i, 1)
            End If
            If MinY > Def(i, 1) Then
                MinY = Def(i, 1)
            End If
        Next
        a(0) = MaxX
        a(1) = MinX
        a(2) = MaxY
        a(3) = MinY
        Return a
    End Function

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        System.Windows.Forms.Clipboard.SetDataObject(Me.PictureBox1.Image)
    End Sub
End Class
