' Draws the curves in Graf1 as a chart in PictureBox4, on linear, log–linear or log–log axes
' chosen by tipoEsc. On log axes the data and BallPos are first turned into base-10 exponents. The
' plot limits come from LimsGraf, or from the limit text boxes when CBChangeLimits is checked, and
' on log axes they are widened to whole decades. The limits are written back to the text boxes,
' and then the frame, grid, ticks and labels are drawn through two matrices that map data space
' onto the picture box. Each curve's segments and the ball marker are drawn last, with Y mirrored
' as ymax + ymin − y because the matrices put ymin at the top.
Imports System.Drawing.Drawing2D
Imports System.Math
Partial Public Class Form0
#Region "Graficos"
    ''' <summary>
    ''' Reads Graf1, BallPos, the limit and mark checkboxes and the four limit text boxes, and
    ''' overwrites those text boxes with the limits it used. BallPos is changed in place: it gets
    ''' log, mirror and pixel conversions, so it does not keep its incoming values after the call.
    ''' </summary>
    Public Sub GeraGraf1(ByVal tipoEsc As Int16)
        ' tipoEsc = 0 => escala linear
        ' tipoEsc = 1 => escala logar./linear 
        ' tipoEsc = 2 => escala logarítmica
        Dim g As Graphics
        ' matG1 is the concatenation of all curves in data units and drives the limits. matG is
        ' the same data in axis units (exponents on log axes).
        Dim matG(,), matG1(,) As Double
        ' One Double(,) per curve, in axis units. In linear mode this becomes Graf1 itself, so its
        ' arrays are only read here, never written.
        Dim matG2 As New ArrayList
        Dim ball() As PointF
        Dim pn As Pen
        Dim lims() As Double
        ' matM and matMb are built with the same scale and translation. Each maps data space onto
        ' the picture box, and the two are used interchangeably below.
        Dim matM As New Drawing2D.Matrix
        Dim matMb As New Drawing2D.Matrix
        Dim xp, yp, d As Double
        Dim ux, uy As Double
        Dim xmax, ymax, xmin, ymin, dx, dy As Double
        Dim xmax1, ymax1, xmin1, ymin1 As Double
        Dim m() As Double
        Dim s1() As GraphicsPath
        Dim gpPath As GraphicsPath
        Dim gpPath1 As GraphicsPath
        Dim UD As Integer
        Dim fnt As New Font("Arial", 16)
        Dim ux1, uy1 As Double
        Dim mPbe(), mP() As PointF
        ReDim mP(3), mPbe(3)
        ReDim m(4)
        Dim K As Integer
        gpPath = New GraphicsPath
        gpPath1 = New GraphicsPath

        ' The result is read as rows of (x, y), with consecutive row pairs forming one segment, as
        ' the Step 2 loops further down expect.
        matG1 = ConcFigs(Graf1)

        If tipoEsc = 0 Then
            matG = matG1
            matG2 = Graf1
        ElseIf tipoEsc = 1 Then
            ' Log–linear takes Log10 of X only, so every X must be positive or Log10 returns NaN
            ' or -Infinity.
            ReDim matG(matG1.GetLength(0) - 1, 2)
            For I As Integer = 0 To matG1.GetLength(0) - 1
                matG(I, 0) = Log10(matG1(I, 0))
                matG(I, 1) = matG1(I, 1)
            Next
            ' Only X of the ball marker is moved to exponent space here, matching the axis
            ' conversion of the curves.
            For I As Integer = 0 To BallPos.Length - 1
                BallPos(I).X = Log10(BallPos(I).X)
            Next
            For I As Integer = 0 To Graf1.Count - 1
                Dim mt1(,) As Double = DirectCast(Graf1(I), Double(,))
                Dim mt11(mt1.GetLength(0) - 1, 2) As Double
                For J As Integer = 0 To mt1.GetLength(0) - 1
                    mt11(J, 0) = Log10(mt1(J, 0))
                    mt11(J, 1) = mt1(J, 1)
                Next
                matG2.Add(mt11.Clone)
            Next

        Else
            ReDim matG(matG1.GetLength(0) - 1, 2)
            For I As Integer = 0 To matG1.GetLength(0) - 1
                matG(I, 0) = Log10(matG1(I, 0))
                matG(I, 1) = Log10(matG1(I, 1))
            Next
            For I As Integer = 0 To BallPos.Length - 1
                BallPos(I).X = Log10(BallPos(I).X)
                BallPos(I).Y = Log10(BallPos(I).Y)
            Next
            For I As Integer = 0 To Graf1.Count - 1
                Dim mt1(,) As Double = DirectCast(Graf1(I), Double(,))
                Dim mt11(mt1.GetLength(0) - 1, 2) As Double
                For J As Integer = 0 To mt1.GetLength(0) - 1
                    mt11(J, 0) = Log10(mt1(J, 0))
                    mt11(J, 1) = Log10(mt1(J, 1))
                Next
                matG2.Add(mt11)
            Next
        End If
        ' LimsGraf is read as (0)=xmax, (1)=xmin, (2)=ymax, (3)=ymin, computed on the converted
        ' data so log limits arrive as exponents.
        m = LimsGraf(matG)
        ' Starts with one path slot per segment of the combined data. It is resized per curve in
        ' the drawing loop.
        ReDim s1(CInt(matG1.GetLength(0) / 2 - 1))
        ReDim ball(matG1.GetLength(0) - 1)
        ' Typed values use a dot, which is swapped for the culture's decimal mark before CDbl parses
        ' with the current culture. In log modes the typed values are real units and are turned into exponents
        ' here.
        If CBChangeLimits.Checked = True Then
            If tipoEsc >= 1 Then
                xmax = Log10(CDbl(tbLmax.Text.Replace(".", DecimalMark())))
            Else
                xmax = CDbl(tbLmax.Text.Replace(".", DecimalMark()))
            End If
        Else
            xmax = m(0)
        End If
        If CBChangeLimits.Checked = True Then
            If tipoEsc >= 1 Then
                xmin = Log10(CDbl(tbLmin.Text.Replace(".", DecimalMark())))
            Else
                xmin = CDbl(tbLmin.Text.Replace(".", DecimalMark()))
            End If
        Else
            ' In linear X the axis always starts at 0 unless limits are typed. On a log axis 0 has
            ' no exponent, so the data minimum is used.
            If tipoEsc = 0 Then
                xmin = 0
            Else
                xmin = m(1)
            End If
        End If

        If CBChangeLimits.Checked = True Then
            If tipoEsc <= 1 Then
                ymax = CDbl(tbPBMax.Text.Replace(".", DecimalMark()))
                ymin = CDbl(tbPBMin.Text.Replace(".", DecimalMark()))
            Else
                ymax = Log10(CDbl(tbPBMax.Text.Replace(".", DecimalMark())))
                ymin = Log10(CDbl(tbPBMin.Text.Replace(".", DecimalMark())))
            End If
        Else
            ymax = m(2)
            If tipoEsc <= 1 Then
                ymin = 0
            Else
                ymin = m(3)
            End If
        End If

        ' On log axes the limits are pushed outward to whole decades: max is raised to the next
        ' integer and min lowered. For example, xmax 2.3 gives CInt 2, which is below 2.3, so 3.
        ' xmin −0.3 gives CInt 0, which is above −0.3, so −1. Exact integers stay as they are.
        If tipoEsc >= 1 Then
            If CInt(xmax) < xmax Then
                xmax = CInt(xmax) + 1
            Else
                xmax = CInt(xmax)
            End If
            If CInt(xmin) > xmin Then
                xmin = CInt(xmin) - 1
            Else
                xmin = CInt(xmin)
            End If
            If tipoEsc > 1 Then
                If CInt(ymax) < ymax Then
                    ymax = CInt(ymax) + 1
                Else
                    ymax = CInt(ymax)
                End If
                If CInt(ymin) > ymin Then
                    ymin = CInt(ymin) - 1
                Else
                    ymin = CInt(ymin)
                End If
            End If
        End If

        '----------------
        If tipoEsc <= 1 Then
            ' Commas are turned into dots so that the next read, which swaps the dot for the
            ' culture's decimal mark, parses the same number back. On log axes the boxes show real
            ' units (10 ^ exponent), not exponents.
            tbPBMin.Text = ymin.ToString.Replace(",", ".")
            tbPBMax.Text = ymax.ToString.Replace(",", ".")
            If tipoEsc < 1 Then
                tbLmin.Text = xmin
                tbLmax.Text = xmax
            Else
                tbLmin.Text = 10 ^ xmin
                tbLmax.Text = 10 ^ xmax
            End If
        Else
            tbLmin.Text = (10 ^ xmin).ToString.Replace(",", ".")
            tbLmax.Text = (10 ^ xmax).ToString.Replace(",", ".")
            tbPBMin.Text = (10 ^ ymin).ToString.Replace(",", ".")
            tbPBMax.Text = (10 ^ ymax).ToString.Replace(",", ".")
        End If

        ' Frame corners in data space. After the matrix, mP(0) and mP(1) are the bottom-right and
        ' bottom-left pixels, and mPbe(0) and mPbe(1) are the top-left and bottom-left pixels,
        ' because ymin maps to the top.
        mP(0) = New PointF(xmax, ymax)
        mP(1) = New PointF(xmin, ymax)
        mP(2) = New PointF(xmax + d, ymax)

        mPbe(0) = New PointF(xmin, ymin)
        mPbe(1) = New PointF(xmin, ymax)
        mPbe(2) = New PointF(xmin, ymin - dy)
        dx = (xmax - xmin)
        dy = (ymax - ymin)

        pn = New Pen(Color.Gold, 2)
        g = GetGraf(4)
        g.Clear(Color.Black)

        ' Graphics transforms prepend, so a world point p lands at p·0.5 + (W/4, H/4). The W×H
        ' data area therefore fills the central half of the box, leaving margins for labels.
        g.ScaleTransform(0.5, 0.5)
        g.TranslateTransform(PictureBox4.Width / 2, PictureBox4.Height / 2)
        ' Scale is prepended to Translate, so a point is first shifted by (−xmin, −ymin) and then
        ' scaled. xmin..xmax maps to 0..Width and ymin..ymax maps to 0..Height, with Y growing
        ' downward.
        matM.Scale(PictureBox4.Width / dx, PictureBox4.Height / dy)
        matMb.Scale(PictureBox4.Width / dx, PictureBox4.Height / dy)
        matM.Translate(-xmin, -ymin)
        matMb.Translate(-xmin, -ymin)
        matM.TransformPoints(mP)
        matMb.TransformPoints(mPbe)

        K = 0

        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault

        'borda

        gpPath.AddLine(New PointF(xmin, ymax), New PointF(xmax, ymax))
        ' AddLine joins each new segment to the end of the previous one in the same figure, so the
        ' three calls produce all four sides of the frame.
        gpPath.AddLine(New PointF(xmax, ymin), New PointF(xmin, ymin))
        gpPath.AddLine(New PointF(xmin, ymin), New PointF(xmin, ymax))
        gpPath.Transform(matMb)
        g.DrawPath(New Pen(Color.Gray, 1), gpPath)


        gpPath = New GraphicsPath
        ' 10-pixel ticks hang below the bottom corners (X ends) and stick out left of the left
        ' corners (Y ends), all in pixel space because the points are already transformed.
        gpPath.AddLine(mP(0), New PointF(mP(0).X, mP(0).Y + 10))
        g.DrawPath(New Pen(Color.Gray, 1), gpPath)

        gpPath = New GraphicsPath
        gpPath.AddLine(mP(1), New PointF(mP(1).X, mP(1).Y + 10))
        g.DrawPath(New Pen(Color.Gray, 1), gpPath)

        gpPath = New GraphicsPath
        gpPath.AddLine(mPbe(1), New PointF(mPbe(1).X - 10, mPbe(1).Y))
        g.DrawPath(New Pen(Color.Gray, 1), gpPath)

        gpPath = New GraphicsPath
        gpPath.AddLine(mPbe(0), New PointF(mPbe(0).X - 10, mPbe(0).Y))
        g.DrawPath(New Pen(Color.Gray, 1), gpPath)

        ' On decade-aligned log axes this is the number of interior decade lines. For example,
        ' xmin −1 and xmax 2 give ux 2, with lines at exponents 0 and 1.
        ux = xmax - xmin - 1
        uy = ymax - ymin - 1

        Dim Pb(1) As PointF

        If tipoEsc <= 1 Then
            ' Linear Y grid at the three quarter marks. Vertical quarter lines are drawn only when
            ' X is linear too, because log X gets decade lines below.
            For I As Integer = 1 To 3
                Dim gpG1 As New GraphicsPath 'escala
                Dim gpR1 As New GraphicsPath 'reguas
                xp = xmin + (I * (xmax - xmin) / 4)
                yp = ymin + (I * (ymax - ymin) / 4)
                gpR1.AddLine(New PointF(xmin, yp), New PointF(xmax, yp))
                gpR1.Transform(matMb)
                g.DrawPath(New Pen(Color.Gray, 1), gpR1)
                gpR1 = New GraphicsPath
                Pb(0).X = xmin : Pb(0).Y = yp
                matM.TransformPoints(Pb)
                gpR1.AddLine(Pb(0), New PointF(Pb(0).X - 10, Pb(0).Y))

                g.DrawPath(New Pen(Color.Gray, 1), gpR1)

                gpG1.AddLine(New PointF(xp, ymin), New PointF(xp, ymax))
                gpG1.Transform(matMb)
                If tipoEsc = 0 Then
                    g.DrawPath(New Pen(Color.Gray, 1), gpG1)
                    gpG1 = New GraphicsPath
                    Pb(0).X = xp : Pb(0).Y = ymax
                    matM.TransformPoints(Pb)
                    gpG1.AddLine(Pb(0), New PointF(Pb(0).X, Pb(0).Y + 10))
                    g.DrawPath(New Pen(Color.Gray, 1), gpG1)
                End If

            Next
        End If

        If tipoEsc >= 1 Then

            ' c collects the decade boundaries along X, from xmin through every interior line to
            ' xmax. Adjacent pairs in it bound the minor-tick decades.
            Dim c As New ArrayList
            Dim gpG1 As GraphicsPath
            Dim gpR1 As New GraphicsPath
            Dim ud1, ue, mPcmp, mPs As Double
            c.Add(xmin)
            ' Because the limits are whole decades, (xmax − xmin)/(ux + 1) is 1, so each xp is
            ' xmin + I.
            For I As Integer = 1 To ux
                gpG1 = New GraphicsPath
                gpR1 = New GraphicsPath
                xp = xmin + (I * (xmax - xmin) / (ux + 1))
                c.Add(xp)
                gpR1.AddLine(New PointF(xp, ymin), New PointF(xp, ymax))
                gpR1.Transform(matM)
                g.DrawPath(New Pen(Color.Gray, 1), gpR1)

                Pb(0).X = xp : Pb(0).Y = ymax
                matM.TransformPoints(Pb)
                gpR1 = New GraphicsPath
                gpR1.AddLine(Pb(0), New PointF(Pb(0).X, Pb(0).Y + 10))
                g.DrawPath(New Pen(Color.Gray, 1), gpR1)

            Next
            c.Add(xmax)
            For I As Integer = 0 To c.Count - 1
                If I < c.Count - 1 Then
                    ud1 = 10 ^ c(I)
                    ue = 10 ^ c(I + 1)
                    For II As Integer = 1 To 8
                        gpG1 = New GraphicsPath
                        gpR1 = New GraphicsPath
                        ' Eight minor ticks per decade at the real values between the two bounds.
                        ' For the decade 0 to 1 (values 1 to 10), xp runs 9, 8 … 2, and its Log10
                        ' places each tick at its log position.
                        xp = ue + (II * (ud1 - ue) / 9)
                        xp = Log10(xp)


                        Pb(0).X = xp : Pb(0).Y = ymax
                        matM.TransformPoints(Pb)
                        gpR1.AddLine(Pb(0), New PointF(Pb(0).X, Pb(0).Y + 5))
                        g.DrawPath(New Pen(Color.Gray, 1), gpR1)
                    Next
                End If
            Next
            If tipoEsc > 1 Then
                c = New ArrayList
                c.Add(ymin)
                ' Log Y axis, built the same way as the X decades: grid lines plus 10-pixel ticks
                ' on the left edge.
                For I As Integer = 1 To uy
                    gpG1 = New GraphicsPath
                    gpR1 = New GraphicsPath
                    yp = ymin + (I * (ymax - ymin) / (uy + 1))
                    c.Add(yp)
                    gpG1.AddLine(New PointF(xmin, yp), New PointF(xmax, yp))
                    gpG1.Transform(matM)
                    g.DrawPath(New Pen(Color.Gray, 1), gpG1)
                    Pb(0).X = xmin : Pb(0).Y = yp
                    matM.TransformPoints(Pb)
                    gpG1 = New GraphicsPath
                    gpG1.AddLine(Pb(0), New PointF(Pb(0).X - 10, Pb(0).Y))
                    g.DrawPath(New Pen(Color.Gray, 1), gpG1)

                Next
                c.Add(ymax)
                For I As Integer = 0 To c.Count - 1
                    If I < c.Count - 1 Then
                        mPcmp = 10 ^ c(I)
                        mPs = 10 ^ c(I + 1)

                        For II As Integer = 1 To 8
                            gpG1 = New GraphicsPath
                            ' For the decade 0 to 1 these values are 9, 8 … 2, as on the X axis.
                            yp = mPs + (II * (mPcmp - mPs) / 9)
                            ' The log position is reflected within its decade to follow the
                            ' flipped Y axis. For example, value 2 in the decade 0 to 1 gives 0 +
                            ' 1 − 0.301 = 0.699.
                            yp = Log10(mPcmp) + Log10(mPs) - Log10(yp)

                            Pb(0).X = xmin : Pb(0).Y = yp
                            matM.TransformPoints(Pb)
                            gpG1.AddLine(Pb(0), New PointF(Pb(0).X - 5, Pb(0).Y))
                            g.DrawPath(New Pen(Color.White, 1), gpG1)
                        Next
                    End If
                Next
            End If
        End If
        ' Labels use data-unit limits. The text boxes at this point already hold the values just
        ' written back, in real units on log axes.
        lims = LimsGraf(matG1)

        If CBChangeLimits.Checked = True Then
            ymax1 = CDbl(tbPBMax.Text.Replace(".", DecimalMark()))
            ymin1 = CDbl(tbPBMin.Text.Replace(".", DecimalMark()))
            xmax1 = CDbl(tbLmax.Text.Replace(".", DecimalMark()))
            xmin1 = CDbl(tbLmin.Text.Replace(".", DecimalMark()))
        Else
            ymax1 = lims(2)
            ymin1 = 0
            xmax1 = lims(0)
            xmin1 = 0
        End If
        ' Moves the corner anchors away from the frame so the label text sits left of the Y axis
        ' and below the X axis.
        mPbe(0).X = mPbe(0).X - 60
        mPbe(0).Y = mPbe(0).Y - 20
        mPbe(1).X = mPbe(1).X - 60
        mPbe(1).Y = mPbe(1).Y - 20
        mP(0).X = mP(0).X - 10
        mP(0).Y = mP(0).Y + 20
        mP(1).X = mP(1).X - 10
        mP(1).Y = mP(1).Y + 20
        ' Linear-axis labels are truncated to integers by CInt. The top-left corner (mPbe(0))
        ' carries the Y maximum because screen Y is flipped.
        If tipoEsc <= 1 Then
            g.DrawString(CInt(ymax1), fnt, New SolidBrush(Color.White), mPbe(0))
            g.DrawString(CInt(ymin1), fnt, New SolidBrush(Color.White), mPbe(1))
            If tipoEsc = 0 Then
                g.DrawString(CInt(xmax1), fnt, New SolidBrush(Color.White), mP(0))
                g.DrawString(CInt(xmin1), fnt, New SolidBrush(Color.White), mP(1))
            End If
            For I As Integer = 1 To 3
                Dim Pe(1) As PointF
                Pb = New PointF(1) {}
                yp = ymin + ((4 - I) * (ymax - ymin) / 4)
                xp = xmin + (I * (xmax - xmin) / 4)
                uy1 = ymin1 + (I * (ymax1 - ymin1) / 4)
                ux1 = xmin1 + (I * (xmax1 - xmin1) / 4)
                Pb(0).X = xmin : Pb(0).Y = yp
                Pe(0).X = xp : Pe(0).Y = ymax
                matMb.TransformPoints(Pb)
                matM.TransformPoints(Pe)
                g.DrawString(CInt(uy1), fnt, New SolidBrush(Color.White), Pb(0).X - 60, Pb(0).Y - 20)
                If tipoEsc = 0 Then
                    g.DrawString(CInt(ux1), fnt, New SolidBrush(Color.White), Pe(0).X - 20, Pe(0).Y + 20)
                End If
            Next
        End If

        If tipoEsc >= 1 Then
            Dim mPcmp, ml As Double
            g.DrawString((10 ^ xmax).ToString.Replace(",", "."), fnt, _
                        New SolidBrush(Color.White), mP(0))
            g.DrawString((10 ^ xmin).ToString.Replace(",", "."), fnt, _
                        New SolidBrush(Color.White), mP(1))

            For I As Integer = 1 To ux
                Dim Pe(1) As PointF
                xp = xmin + (I * (xmax - xmin) / (ux + 1))
                mPcmp = 10 ^ (xmin + I)
                Pe(0).X = xp : Pe(0).Y = ymax
                matMb.TransformPoints(Pe)
                g.DrawString((mPcmp).ToString.Replace(",", "."), fnt, _
                            New SolidBrush(Color.White), Pe(0).X - 20, Pe(0).Y + 20)
            Next
            If tipoEsc > 1 Then
                g.DrawString((10 ^ ymax).ToString.Replace(",", "."), fnt, _
                            New SolidBrush(Color.White), mPbe(0).X - 40, mPbe(0).Y)
                g.DrawString((10 ^ ymin).ToString.Replace(",", "."), fnt, _
                            New SolidBrush(Color.White), mPbe(1).X - 40, mPbe(1).Y)
                For I As Integer = 1 To uy
                    Dim Pe(1) As PointF
                    yp = ymin + (((uy + 1) - I) * (ymax - ymin) / (uy + 1))
                    ml = 10 ^ (ymin + I)
                    Pe(0).X = xmin : Pe(0).Y = yp
                    matMb.TransformPoints(Pe)
                    g.DrawString((ml).ToString.Replace(",", "."), fnt, _
                                New SolidBrush(Color.White), Pe(0).X - 100, Pe(0).Y - 20)
                Next
            End If
        End If

        ' A is Int16, so the curve count must stay within Int16 range. The colour index is A + 1.
        For A As Int16 = 0 To matG2.Count - 1
            Dim mpu(1) As PointF
            Dim ac1 As New ArrayList
            Dim matG3(,) As Double
            Dim mpts() As PointF
            matG3 = matG2(A)
            ReDim mpts(matG3.GetLength(0) - 1)
            For I As Integer = 0 To matG3.GetLength(0) - 1
                mpts(I).X = matG3(I, 0)
                ' Mirrors Y as ymax + ymin − y so that larger values appear higher once matM puts
                ' ymin at the top.
                mpts(I).Y = ymax + ymin - matG3(I, 1)
            Next

            K = 0
            ' The first pass only counts the segments to keep, so that s1 can be sized exactly
            ' before the second pass fills it. A curve with no kept segment gives an empty array.
            For I As Integer = 0 To matG3.GetLength(0) - 1 Step 2
                If (mpts(I).Y <= ymax And mpts(I).Y >= ymin) Or (mpts(I + 1).Y <= ymax And _
                mpts(I + 1).Y >= ymin) Or (mpts(I).X <= xmax And mpts(I).X >= xmin) Or _
                (mpts(I + 1).X <= xmax And mpts(I + 1).X >= xmin) Then
                    K += 1
                End If
            Next
            ' Both passes must use the same test, or s1 would be too short or left with Nothing
            ' entries.
            ReDim s1(K - 1)
            K = 0
            For I As Integer = 0 To matG3.GetLength(0) - 1 Step 2
                gpPath1 = New GraphicsPath
                If (mpts(I).Y <= ymax And mpts(I).Y >= ymin) Or (mpts(I + 1).Y <= ymax And _
                    mpts(I + 1).Y >= ymin) Or (mpts(I).X <= xmax And mpts(I).X >= xmin) Or _
                    (mpts(I + 1).X <= xmax And mpts(I + 1).X >= xmin) Then
                    ' A kept segment has each coordinate clamped into the box, so any part outside
                    ' the limits is pressed onto the frame rather than cut at the border.
                    If mpts(I).X > xmax Then mpts(I).X = xmax
                    If mpts(I + 1).X > xmax Then mpts(I + 1).X = xmax
                    If mpts(I).X < xmin Then mpts(I).X = xmin
                    If mpts(I + 1).X < xmin Then mpts(I + 1).X = xmin

                    If mpts(I).Y > ymax Then mpts(I).Y = ymax
                    If mpts(I + 1).Y > ymax Then mpts(I + 1).Y = ymax
                    If mpts(I).Y < ymin Then mpts(I).Y = ymin
                    If mpts(I + 1).Y < ymin Then mpts(I + 1).Y = ymin

                    gpPath1.AddLine(mpts(I), mpts(I + 1))
                    ac1.Add(mpts(I))
                    ac1.Add(mpts(I + 1))
                    s1(K) = gpPath1
                    K += 1
                End If
            Next

            ' The paths are still in data space, so they are transformed with matM just before
            ' being drawn with a 2-pixel pen in the curve's colour.
            For I As Integer = 0 To s1.Length - 1
                UD = 2
                s1(I).Transform(matM)
                g.DrawPath(New Pen(GrafColor(A + 1), UD), s1(I))
            Next

            ' Markers are drawn at the clamped segment ends collected in ac1, as 4-pixel circles
            ' centred on each point.
            If cbMarks.Checked = True Then
                For I As Integer = 0 To ac1.Count - 1
                    mpu(0) = ac1(I)
                    matM.TransformPoints(mpu)
                    g.DrawEllipse(New Pen(GrafColor(A + 1)), _
                    New RectangleF(mpu(0).X - 2, mpu(0).Y - 2, 4, 4))
                Next I
            End If

        Next

        ' The ball is mirrored like the curves. Only element 0 is tested against the limits and
        ' drawn, but the whole array is converted to pixels when it is inside.
        For I As Integer = 0 To BallPos.Length - 1
            BallPos(I).Y = ymax + ymin - BallPos(I).Y
        Next

        If BallPos(0).X >= xmin And BallPos(0).X <= xmax And BallPos(0).Y >= ymin And BallPos(0).Y <= ymax Then
            matM.TransformPoints(BallPos)
            g.DrawEllipse(New Pen(Color.White), New RectangleF(BallPos(0).X - 5, BallPos(0).Y - 4, 8, 8))
        End If

    End Sub

#End Region
End Class
