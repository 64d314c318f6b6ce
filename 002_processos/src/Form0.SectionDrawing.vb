Imports System.Math

Partial Public Class Form0

    ''' <summary>
    ''' Reads the node and wall tables into X, Y, Linhas and nLinhas and builds TickLst. Nodes and
    ''' walls are numbered by their row, as GeraImp1 writes them. Returns False, with a message,
    ''' when the tables can't make a section.
    ''' </summary>
    Public Function LeDados() As Boolean
        Dim i, j, nNodes As Integer

        nNodes = tbNodes.Rows.Count
        If nNodes < 2 Or tbWalls.Rows.Count < 1 Then
            MsgBox("The section needs at least two nodes and one wall!", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            ReDim X(nNodes - 1)
            ReDim Y(nNodes - 1)
            For i = 0 To nNodes - 1
                X(i) = CDbl(CStr(tbNodes.Rows(i)("X")).Replace(".", DecimalMark()))
                Y(i) = CDbl(CStr(tbNodes.Rows(i)("Y")).Replace(".", DecimalMark()))
            Next
            ReDim Linhas(tbWalls.Rows.Count - 1, WallCols - 1)
            For i = 0 To tbWalls.Rows.Count - 1
                Linhas(i, Wall) = i + 1
                For j = NodeI To WallCols - 1
                    Linhas(i, j) = CDbl(CStr(tbWalls.Rows(i)(j)).Replace(".", DecimalMark()))
                Next
            Next
        Catch ex As Exception
            MsgBox("Please, the node coordinates and the wall values must be numbers!", MsgBoxStyle.Exclamation)
            Return False
        End Try
        For i = 0 To tbWalls.Rows.Count - 1
            If Linhas(i, NodeI) < 1 Or Linhas(i, NodeI) > nNodes Or Linhas(i, NodeJ) < 1 Or Linhas(i, NodeJ) > nNodes Then
                MsgBox("Wall " & (i + 1) & " names a node that is not in the nodes table!", MsgBoxStyle.Exclamation)
                Return False
            End If
        Next
        nLinhas = tbWalls.Rows.Count
        CriaTickLst()
        Return True
    End Function

    ''' <summary>
    ''' Draws the section read by LeDados on PictureBox1, one scale for both axes. Walls are drawn
    ''' by thickness through TickLst; the plot options add the x-y axes, the wall numbers, orders
    ''' and materials, and the natural and intermediate nodes.
    ''' </summary>
    Public Sub GeraImagem2()
        Dim g As Graphics
        Dim i, k, esp As Integer
        Dim XMax, XMin, YMax, YMin, dx, dy, escala As Double
        Dim pts(1) As PointF
        Dim PM As PointF
        Dim font1 As New Font("Arial", 8)
        Dim mtx As New Drawing2D.Matrix

        XMax = MaxVect(X)
        XMin = MinVect(X)
        YMax = MaxVect(Y)
        YMin = MinVect(Y)
        ' With the axes on, the origin is kept in the picture.
        If cbAxis.Checked Then
            XMax = Max(XMax, 0) : XMin = Min(XMin, 0)
            YMax = Max(YMax, 0) : YMin = Min(YMin, 0)
        End If
        dx = XMax - XMin
        If dx = 0 Then dx = 1
        dy = YMax - YMin
        If dy = 0 Then dy = 1
        escala = Min(PictureBox1.Width / dx, PictureBox1.Height / dy) * 0.8

        ' Points are shifted to the top-left corner of the section, scaled with y flipped because
        ' screen y grows downward, and centred in the box.
        mtx.Translate((PictureBox1.Width - dx * escala) / 2, (PictureBox1.Height - dy * escala) / 2)
        mtx.Scale(escala, -escala)
        mtx.Translate(-XMin, -YMax)

        g = GetGraf(1)
        g.Clear(Color.Black)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        If cbAxis.Checked Then
            Dim eixos() As PointF = {New PointF(0, 0), New PointF(Max(dx, dy) * 0.2, 0), New PointF(0, Max(dx, dy) * 0.2)}
            mtx.TransformPoints(eixos)
            Dim PenEixo As New Pen(Color.White, 1)
            PenEixo.CustomEndCap = New Drawing2D.AdjustableArrowCap(4, 4)
            g.DrawLine(PenEixo, eixos(0), eixos(1))
            g.DrawLine(PenEixo, eixos(0), eixos(2))
            g.DrawString("x", font1, Brushes.White, eixos(1))
            g.DrawString("y", font1, Brushes.White, eixos(2))
        End If

        For i = 0 To nLinhas - 1
            pts(0) = New PointF(X(Linhas(i, NodeI) - 1), Y(Linhas(i, NodeI) - 1))
            pts(1) = New PointF(X(Linhas(i, NodeJ) - 1), Y(Linhas(i, NodeJ) - 1))
            mtx.TransformPoints(pts)
            esp = (TickLst.BinarySearch(Linhas(i, Tick)) + 1) * 2
            g.DrawLine(New Pen(Color.Gold, esp), pts(0), pts(1))

            If cbInodes.Checked Then
                For k = 1 To Linhas(i, Inodes)
                    PM.X = pts(0).X + (pts(1).X - pts(0).X) * k / (Linhas(i, Inodes) + 1)
                    PM.Y = pts(0).Y + (pts(1).Y - pts(0).Y) * k / (Linhas(i, Inodes) + 1)
                    g.FillEllipse(Brushes.Orange, PM.X - 3, PM.Y - 3, 6, 6)
                Next
            End If

            PM.X = (pts(0).X + pts(1).X) / 2
            PM.Y = (pts(0).Y + pts(1).Y) / 2
            If cbNumbers.Checked Then g.DrawString(CStr(Linhas(i, Wall)), font1, Brushes.White, PM.X, PM.Y)
            If cbOrders.Checked Then g.DrawString("o" & Linhas(i, Order), font1, Brushes.Cyan, PM.X, PM.Y + 12)
            If cbMat.Checked Then g.DrawString("m" & Linhas(i, Mat), font1, Brushes.Magenta, PM.X, PM.Y + 24)
        Next

        If cbNodes.Checked Then
            For i = 0 To X.Length - 1
                pts(0) = New PointF(X(i), Y(i))
                mtx.TransformPoints(pts)
                g.FillEllipse(Brushes.DeepSkyBlue, pts(0).X - 4, pts(0).Y - 4, 8, 8)
                g.DrawString(CStr(i + 1), font1, Brushes.DeepSkyBlue, pts(0).X + 4, pts(0).Y - 14)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets a new bitmap on PictureBox n and returns a graphics object to draw on it.
    ''' </summary>
    Public Function GetGraf(ByVal n As Short) As Graphics
        Dim pb As PictureBox
        Select Case n
            Case 1 : pb = PictureBox1
            Case 2 : pb = PictureBox2
            Case 3 : pb = PictureBox3
            Case 4 : pb = PictureBox4
            Case Else : pb = PictureBox5
        End Select
        Dim bmp As New Bitmap(pb.Width, pb.Height)
        pb.Image = bmp
        Return Graphics.FromImage(bmp)
    End Function

    Public Shared Function MaxVect(ByVal v() As Double) As Double
        MaxVect = v(0)
        For Each d As Double In v
            If d > MaxVect Then MaxVect = d
        Next
    End Function

    Public Shared Function MinVect(ByVal v() As Double) As Double
        MinVect = v(0)
        For Each d As Double In v
            If d < MinVect Then MinVect = d
        Next
    End Function

End Class
