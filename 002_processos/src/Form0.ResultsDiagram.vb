' Plots a set of curves as a diagram, with a linear x axis (tipoEsc 0), a base-10 log x axis (1),
' or log x plus decade marks and labels on y (above 1), and includes the small handlers that act
' on the same form state. GeraDiag takes the arrays in DiagLST, takes log10 of x when needed, and
' finds the limits either from LimsGraf or from the limit text boxes. It builds two matching
' matrices from data units to plot units, then draws the frame, ticks, labels, clipped segments,
' optional point marks and the LineMark cursor on the surface from GetGraf(5). calcXL fills the
' tbXL table that Button54 and Button55 step through with XLInd, and GeraImp4 writes the current
' settings to a text file line by line.
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Math

Imports System.IO

Partial Public Class Form0

    ''' <summary>
    ''' Each array in DiagLST holds x in column 0 and y in column 1, and its rows are read as pairs,
    ''' each pair being one straight segment. In every mode y is plotted as given; tipoEsc above 1
    ''' only changes how the y axis is marked and labelled.
    ''' </summary>
    Sub GeraDiag(ByVal tipoEsc As Short)
        Dim DMaxLimsY, DMaxLimsX As Double
        Dim BallX1, BallY1 As Double
        Dim fnt As Font
        Dim gr As Graphics
        Dim points(,) As Double
        Dim plist As ArrayList
        Dim points1(,) As Double
        Dim IcI, IcJ As Integer
        Dim NidX, NidY, cntnt As Short
        Dim LimsArray(), LimsArray1() As Double
        Dim LMax, LMin, LMaxY, LMinY As Double
        Dim LMax1, LMin1, LMaxY1, LMinY1 As Double
        Dim GCurveMarks() As System.Drawing.Drawing2D.GraphicsPath
        Dim LabelsMarksY, LabelsMarksX As System.Drawing.Drawing2D.GraphicsPath
        Dim DMarkX, DMarkY As Double
        Dim PointsForTrans1(), PointsForTrans2(), PointsForTrans3() As PointF
        Dim Points2() As PointF
        Dim Incr As Integer
        Dim DeslX, DeslY As Double
        Dim LimitsTrans As New Drawing2D.Matrix
        Dim LimitsTrans1 As New Drawing2D.Matrix

        fnt = New Font("Arial", 16)
        PointsForTrans1 = New PointF(3) {}
        PointsForTrans2 = New PointF(3) {}
        LimsArray = New Double(4) {}
        LabelsMarksY = New System.Drawing.Drawing2D.GraphicsPath
        LabelsMarksX = New System.Drawing.Drawing2D.GraphicsPath
        plist = New ArrayList
        ' The combined data in points sets the overall limits and the size of the first
        ' GCurveMarks array; the curves themselves come from plist.
        points = ConcFigs(DiagLST)

        If tipoEsc = 0 Then
            ' In linear mode plist is the DiagLST list object itself, so nothing is copied.
            points1 = points
            plist = DiagLST
        Else
            ' Only columns 0 and 1 are filled; column 2 stays 0. Log10 turns 100 into 2, and a
            ' zero or negative x becomes -Infinity or NaN.
            points1 = New Double(points.GetLength(0) - 1, 2) {}
            For IcI = 0 To points.GetLength(0) - 1
                points1(IcI, 0) = Math.Log10(points(IcI, 0))
                points1(IcI, 1) = points(IcI, 1)
            Next
            BallX1 = Math.Log10(BallX)
            BallY1 = BallY

            For IcI = 0 To DiagLST.Count - 1
                Dim punts(,) As Double = DiagLST(IcI)
                Dim punts1(punts.GetLength(0) - 1, 2) As Double
                For IcJ = 0 To punts.GetLength(0) - 1
                    punts1(IcJ, 0) = Math.Log10(punts(IcJ, 0))
                    punts1(IcJ, 1) = punts(IcJ, 1)
                Next
                plist.Add(punts1.Clone)
            Next
        End If

        ' From here on, LimsArray(0) is used as the x maximum, LimsArray(1) as the x minimum and
        ' LimsArray(2) as the y maximum.
        LimsArray = LimsGraf(points1)

        GCurveMarks = New System.Drawing.Drawing2D.GraphicsPath(points.GetLength(0) / 2 - 1) {}
        Points2 = New PointF(points.GetLength(0) - 1) {}
        ' Limits typed by the user are in data units, so log modes take their log10 to match the
        ' transformed x. CDbl uses the current culture and throws on text that is not a number.
        If CBChangeLimits.Checked Then
            If tipoEsc >= 1 Then
                LMax = Math.Log10(CDbl(tbLmax.Text))
            Else
                LMax = CDbl(tbLmax.Text)
            End If
        Else
            LMax = LimsArray(0)
        End If

        If CBChangeLimits.Checked Then
            If tipoEsc >= 1 Then
                LMin = Math.Log10(CDbl(tbLmin.Text))
            Else
                LMin = CDbl(tbLmin.Text)
            End If
        Else
            ' With no user limits, a linear x axis starts at 0, and the y axis starts at 0 in
            ' every mode (see LMinY).
            If tipoEsc = 0 Then
                LMin = 0
            Else
                LMin = LimsArray(1)
            End If
        End If
        LMaxY = LimsArray(2)
        LMinY = 0

        ' Log limits are rounded outward to whole decades so that every axis step below is exactly
        ' one power of ten. For data from 200 to 5000, log10 gives 2.30 and 3.70, which become 2
        ' and 4. Above 1 the y limit is rounded up the same way; LMinY is already 0.
        If tipoEsc >= 1 Then
            If CInt(LMax) < LMax Then
                LMax = CInt(LMax) + 1
            Else
                LMax = CInt(LMax)
            End If
            ' CInt rounds to the nearest integer, so the test catches the case where it rounded
            ' up. For 2.7, CInt gives 3, which is above 2.7, so LMin becomes 2.
            If CInt(LMin) > LMin Then
                LMin = CInt(LMin) - 1
            Else
                LMin = CInt(LMin)
            End If
            If tipoEsc > 1 Then
                If CInt(LMaxY) < LMaxY Then
                    LMaxY = CInt(LMaxY) + 1
                Else
                    LMaxY = CInt(LMaxY)
                End If
            End If
        End If

        ' Plot y is flipped later (see Points2), so data row LMaxY is the bottom edge. These are
        ' the bottom-right and bottom-left corners. DeslX and DeslY are never assigned and stay 0.
        PointsForTrans1(0) = New PointF(LMax, LMaxY)
        PointsForTrans1(1) = New PointF(LMin, LMaxY)
        PointsForTrans1(2) = New PointF(LMax + DeslY, LMaxY)

        ' Top-left and bottom-left corners, used for the ends of the y axis.
        PointsForTrans2(0) = New PointF(LMin, LMinY)
        PointsForTrans2(1) = New PointF(LMin, LMaxY)
        PointsForTrans2(2) = New PointF(LMin, LMinY - DeslX)

        DMaxLimsX = LMax - LMin
        DMaxLimsY = LMaxY - LMinY

        ' GDI+ prepends TranslateTransform, so a plot point p lands at p/2 + size/4. With a width
        ' of 800, plot x from 0 to 800 maps to 200 to 600, which leaves a quarter-width margin on
        ' each side for labels.
        gr = GetGraf(5)

        gr.Clear(Color.Black)
        gr.ScaleTransform(0.5, 0.5)
        gr.TranslateTransform(PictureBox5.Width / 2, PictureBox5.Height / 2)

        ' Matrix.Translate is also prepended, so x maps to (x - LMin) * Width / (LMax - LMin).
        ' With LMin 2, LMax 4 and width 800, x = 3 maps to 400. The two matrices are built the
        ' same way.
        LimitsTrans.Scale(PictureBox5.Width / DMaxLimsX, PictureBox5.Height / DMaxLimsY)
        LimitsTrans1.Scale(PictureBox5.Width / DMaxLimsX, PictureBox5.Height / DMaxLimsY)
        LimitsTrans.Translate(-LMin, -LMinY)
        LimitsTrans1.Translate(-LMin, -LMinY)

        LimitsTrans.TransformPoints(PointsForTrans1)
        LimitsTrans1.TransformPoints(PointsForTrans2)

        IcJ = 0
        gr.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
        gr.TextRenderingHint = TextRenderingHint.SystemDefault

        ' Lines added to one open figure are joined, so the step from (LMax,LMaxY) to (LMax,LMinY)
        ' becomes the right edge and the whole box is outlined.
        LabelsMarksY.AddLine(New PointF(LMin, LMaxY), New PointF(LMax, LMaxY))
        LabelsMarksY.AddLine(New PointF(LMax, LMinY), New PointF(LMin, LMinY))
        LabelsMarksY.AddLine(New PointF(LMin, LMinY), New PointF(LMin, LMaxY))

        LabelsMarksY.Transform(LimitsTrans1)
        gr.DrawPath(New Pen(Color.Gray, 1), LabelsMarksY)

        LabelsMarksY = New Drawing2D.GraphicsPath
        ' The four corner ticks are 10 units long. They point down below the x axis ends and left
        ' of the y axis ends, and they use points already in plot units.
        LabelsMarksY.AddLine(PointsForTrans1(0), New PointF(PointsForTrans1(0).X, PointsForTrans1(0).Y + 10))
        gr.DrawPath(New Pen(Color.Gray, 1), LabelsMarksY)

        LabelsMarksY = New Drawing2D.GraphicsPath
        LabelsMarksY.AddLine(PointsForTrans1(1), New PointF(PointsForTrans1(1).X, PointsForTrans1(1).Y + 10))
        gr.DrawPath(New Pen(Color.Gray, 1), LabelsMarksY)

        LabelsMarksY = New Drawing2D.GraphicsPath
        LabelsMarksY.AddLine(PointsForTrans2(1), New PointF(PointsForTrans2(1).X - 10, PointsForTrans2(1).Y))
        gr.DrawPath(New Pen(Color.Gray, 1), LabelsMarksY)

        LabelsMarksY = New Drawing2D.GraphicsPath
        LabelsMarksY.AddLine(PointsForTrans2(0), New PointF(PointsForTrans2(0).X - 10, PointsForTrans2(0).Y))
        gr.DrawPath(New Pen(Color.Gray, 1), LabelsMarksY)

        ' Counts the inner decade lines in log mode. With limits 2 and 4 there is one, at 3. The
        ' Double result is rounded into a Short.
        NidX = LMax - LMin - 1
        NidY = LMaxY - LMinY - 1

        PointsForTrans3 = New PointF(1) {}

        If tipoEsc <= 1 Then
            ' Inner ticks at the quarters of each axis. DMarkY holds an x position and DMarkX a y
            ' position. With x from 0 to 100, DMarkY is 25, 50 and 75. Only the short ticks are
            ' stroked.
            For IcI = 1 To 3
                Dim BallMarks As New Drawing2D.GraphicsPath
                Dim BallMarks2 As New Drawing2D.GraphicsPath

                DMarkY = LMin + IcI * (LMax - LMin) / 4
                DMarkX = LMinY + IcI * (LMaxY - LMinY) / 4

                BallMarks2.AddLine(New PointF(LMin, DMarkX), New PointF(LMax, DMarkX))
                BallMarks2.Transform(LimitsTrans1)

                BallMarks2 = New Drawing2D.GraphicsPath
                PointsForTrans3(0).X = LMin
                PointsForTrans3(0).Y = DMarkX
                LimitsTrans.TransformPoints(PointsForTrans3)
                BallMarks2.AddLine(PointsForTrans3(0), New PointF(PointsForTrans3(0).X - 10, PointsForTrans3(0).Y))
                gr.DrawPath(New Pen(Color.Gray, 1), BallMarks2)

                BallMarks.AddLine(New PointF(DMarkY, LMinY), New PointF(DMarkY, LMaxY))
                BallMarks.Transform(LimitsTrans1)

                If tipoEsc = 0 Then
                    BallMarks = New Drawing2D.GraphicsPath
                    PointsForTrans3(0).X = DMarkY
                    PointsForTrans3(0).Y = LMaxY
                    LimitsTrans.TransformPoints(PointsForTrans3)
                    BallMarks.AddLine(PointsForTrans3(0), New PointF(PointsForTrans3(0).X, PointsForTrans3(0).Y + 10))
                    gr.DrawPath(New Pen(Color.Gray, 1), BallMarks)
                End If
            Next
        End If
        If tipoEsc >= 1 Then
            Dim BallMarks1 As New Drawing2D.GraphicsPath
            Dim lst1 As ArrayList
            lst1 = New ArrayList

            lst1.Add(LMin)
            ' Rounding the limits to whole decades makes (LMax - LMin) / (NidX + 1) exactly 1, so
            ' each step lands on a decade. lst1 collects every decade from LMin to LMax for the
            ' minor ticks.
            For IcI = 1 To NidX
                Dim BallMarks2 As New Drawing2D.GraphicsPath
                BallMarks1 = New Drawing2D.GraphicsPath

                DMarkY = LMin + IcI * (LMax - LMin) / (NidX + 1)
                lst1.Add(DMarkY)
                BallMarks1.AddLine(New PointF(DMarkY, LMinY), New PointF(DMarkY, LMaxY))
                BallMarks1.Transform(LimitsTrans)

                PointsForTrans3(0).X = DMarkY
                PointsForTrans3(0).Y = LMaxY
                LimitsTrans.TransformPoints(PointsForTrans3)
                BallMarks1 = New Drawing2D.GraphicsPath
                BallMarks1.AddLine(PointsForTrans3(0), New PointF(PointsForTrans3(0).X, PointsForTrans3(0).Y + 10))
                gr.DrawPath(New Pen(Color.Gray, 1), BallMarks1)
            Next
            lst1.Add(LMax)

            ' dmax1 is 10 to the lower decade and dmin1 is 10 to the upper one. For decade 2 to 3,
            ' the value dmin1 + i * (dmax1 - dmin1) / 9 runs from 900 (i = 1) down to 200 (i = 8).
            ' The log10 of each value gets a 5-unit tick.
            For IcJ = 0 To lst1.Count - 1
                If IcJ < lst1.Count - 1 Then
                    Dim dmax1 As Double = 10 ^ lst1(IcJ)
                    Dim dmin1 As Double = 10 ^ lst1(IcJ + 1)

                    For IcI = 1 To 8
                        Dim BallMarks2 As New Drawing2D.GraphicsPath
                        BallMarks1 = New Drawing2D.GraphicsPath

                        DMarkY = dmin1 + IcI * (dmax1 - dmin1) / 9

                        DMarkY = Math.Log10(DMarkY)
                        PointsForTrans3(0).X = DMarkY
                        PointsForTrans3(0).Y = LMaxY
                        LimitsTrans.TransformPoints(PointsForTrans3)
                        BallMarks1.AddLine(PointsForTrans3(0), New PointF(PointsForTrans3(0).X, PointsForTrans3(0).Y + 5))
                        gr.DrawPath(New Pen(Color.Gray, 1), BallMarks1)

                    Next
                End If
            Next
            ' Full horizontal grid lines are drawn only in this mode, one for each inner decade on
            ' y, plus 10-unit ticks at the left edge.
            If tipoEsc > 1 Then
                lst1 = New ArrayList
                lst1.Add(LMinY)
                For IcI = 1 To NidY
                    Dim BallMarks2 As New Drawing2D.GraphicsPath
                    BallMarks1 = New Drawing2D.GraphicsPath

                    DMarkX = LMinY + IcI * (LMaxY - LMinY) / (NidY + 1)
                    lst1.Add(DMarkX)
                    BallMarks2.AddLine(New PointF(LMin, DMarkX), New PointF(LMax, DMarkX))
                    BallMarks2.Transform(LimitsTrans)

                    gr.DrawPath(New Pen(Color.Gray, 1), BallMarks2)

                    PointsForTrans3(0).X = LMin
                    PointsForTrans3(0).Y = DMarkX
                    LimitsTrans.TransformPoints(PointsForTrans3)
                    BallMarks2 = New Drawing2D.GraphicsPath
                    BallMarks2.AddLine(PointsForTrans3(0), New PointF(PointsForTrans3(0).X - 10, PointsForTrans3(0).Y))
                    gr.DrawPath(New Pen(Color.Gray, 1), BallMarks2)

                Next
                lst1.Add(LMaxY)

                For IcJ = 0 To lst1.Count - 1
                    If IcJ < lst1.Count - 1 Then
                        Dim dmax1 As Double = 10 ^ lst1(IcJ)
                        Dim dmin1 As Double = 10 ^ lst1(IcJ + 1)

                        For IcI = 1 To 8
                            Dim BallMarks2 As New Drawing2D.GraphicsPath

                            DMarkX = dmin1 + IcI * (dmax1 - dmin1) / 9

                            ' Mirrors the log position inside the decade because plot y is
                            ' flipped. In the decade from 0 to 1, the value 9 (log10 0.954) lands
                            ' at 0 + 1 - 0.954 = 0.046.
                            DMarkX = Math.Log10(dmax1) + Math.Log10(dmin1) - Math.Log10(DMarkX)
                            PointsForTrans3(0).X = LMin
                            PointsForTrans3(0).Y = DMarkX
                            LimitsTrans.TransformPoints(PointsForTrans3)
                            BallMarks2.AddLine(PointsForTrans3(0), New PointF(PointsForTrans3(0).X - 5, PointsForTrans3(0).Y))
                            gr.DrawPath(New Pen(Color.Gray, 1), BallMarks2)

                        Next

                    End If
                Next
            End If
        End If

        ' The label values come from the untransformed data, so in linear mode the tick text is in
        ' data units even when the plotted limits differ.
        LimsArray1 = LimsGraf(points)

        If CBChangeLimits.Checked Then
            LMaxY1 = CDbl(tbPBMax.Text)
            LMinY1 = CDbl(tbPBMin.Text)
            LMax1 = CDbl(tbLmax.Text)
            LMin1 = CDbl(tbLmin.Text)
        Else
            LMaxY1 = LimsArray1(2)
            LMinY1 = 0
            LMax1 = LimsArray1(0)
            LMin1 = 0
        End If

        ' Shifts the corner anchors so the text sits left of the y axis and below the x axis
        ' instead of on the frame.
        PointsForTrans2(0).X = PointsForTrans2(0).X - 60
        PointsForTrans2(0).Y = PointsForTrans2(0).Y - 20
        PointsForTrans2(1).X = PointsForTrans2(1).X - 60
        PointsForTrans2(1).Y = PointsForTrans2(1).Y - 20
        PointsForTrans1(0).X = PointsForTrans1(0).X - 10
        PointsForTrans1(0).Y = PointsForTrans1(0).Y + 20
        PointsForTrans1(1).X = PointsForTrans1(1).X - 10
        PointsForTrans1(1).Y = PointsForTrans1(1).Y + 20

        ' Whatever was set above, the y labels in modes 0 and 1 always run from 0 to 100.
        LMaxY1 = 100
        LMinY1 = 0

        If tipoEsc <= 1 Then

            gr.DrawString(CStr(CInt(LMaxY1)), fnt, New SolidBrush(Color.White), PointsForTrans2(0))
            gr.DrawString(CStr(CInt(LMinY1)), fnt, New SolidBrush(Color.White), PointsForTrans2(1))
            If tipoEsc = 0 Then
                gr.DrawString(CStr(CInt(LMax1)), fnt, New SolidBrush(Color.White), PointsForTrans1(0))
                gr.DrawString(CStr(CInt(LMin1)), fnt, New SolidBrush(Color.White), PointsForTrans1(1))
            End If

            For IcI = 1 To 3

                Dim val(1) As PointF
                Dim val1(1) As PointF
                Dim TSeg As Double
                Dim TSegX As Double

                ' Uses 4 - IcI because of the flip. For IcI = 1, the 25 label (a quarter of 100)
                ' goes at the plot row three quarters down, which is the lower quarter on screen.
                DMarkX = LMinY + (4 - IcI) * (LMaxY - LMinY) / 4
                DMarkY = LMin + IcI * (LMax - LMin) / 4

                TSeg = LMinY1 + IcI * (LMaxY1 - LMinY1) / 4
                TSegX = LMin1 + IcI * (LMax1 - LMin1) / 4

                val(0).X = LMin
                val(0).Y = DMarkX
                val1(0).X = DMarkY
                val1(0).Y = LMaxY

                LimitsTrans1.TransformPoints(val)
                LimitsTrans.TransformPoints(val1)

                gr.DrawString(CStr(CInt(TSeg)), fnt, New SolidBrush(Color.White), val(0).X - 60, val(0).Y - 20)
                If tipoEsc = 0 Then
                    gr.DrawString(CStr(CInt(TSegX)), fnt, New SolidBrush(Color.White), val1(0).X - 20, val1(0).Y + 20)
                End If
            Next
        End If
        If tipoEsc >= 1 Then
            ' Replacing the comma makes labels such as 0.01 show a dot on cultures that use a
            ' comma as the decimal separator.
            gr.DrawString((Math.Pow(10, LMax)).ToString.Replace(",", "."), fnt, New SolidBrush(Color.White), PointsForTrans1(0))
            gr.DrawString((Math.Pow(10, LMin)).ToString.Replace(",", "."), fnt, New SolidBrush(Color.White), PointsForTrans1(1))

            For IcI = 1 To NidX
                Dim val1(1) As PointF
                Dim TSeg As Double

                DMarkY = LMin + IcI * (LMax - LMin) / (NidX + 1)
                ' This relies on the decade spacing being 1. With LMin 2, the first inner label is
                ' 10^3 = 1000.
                TSeg = Math.Pow(10, LMin + IcI)
                val1(0).X = DMarkY
                val1(0).Y = LMaxY

                LimitsTrans1.TransformPoints(val1)
                gr.DrawString(TSeg.ToString.Replace(",", "."), fnt, New SolidBrush(Color.White), val1(0).X - 20, val1(0).Y + 20)
            Next

            If tipoEsc > 1 Then
                ' Math.Pow returns a Double, which is turned into text implicitly. The top-left
                ' corner gets 10^LMaxY and the bottom-left gets 10^0 = 1.
                gr.DrawString(Math.Pow(10, LMaxY), fnt, New SolidBrush(Color.White), PointsForTrans2(0).X - 40, PointsForTrans2(0).Y)
                gr.DrawString(Math.Pow(10, LMinY), fnt, New SolidBrush(Color.White), PointsForTrans2(1).X - 40, PointsForTrans2(1).Y)
                For IcI = 1 To NidY
                    Dim val(1) As PointF
                    Dim TSeg As Double

                    ' Counts positions down from the top so that the label 10^(LMinY + IcI) sits
                    ' at its own decade in flipped plot rows.
                    DMarkX = LMinY + (NidY + 1 - IcI) * (LMaxY - LMinY) / (NidY + 1)
                    TSeg = Math.Pow(10, LMinY + IcI)
                    val(0).X = LMin
                    val(0).Y = DMarkX

                    LimitsTrans1.TransformPoints(val)
                    gr.DrawString(TSeg.ToString.Replace(",", "."), fnt, New SolidBrush(Color.White), val(0).X - 100, val(0).Y - 20)
                Next
            End If
        End If
        For cntnt = 0 To plist.Count - 1

            Dim DataPoints2 As New ArrayList
            Dim MarkPoints() As PointF
            ReDim MarkPoints(0)
            Dim points0(,) As Double = plist(cntnt)

            ' Points2 is resized for each curve. Rows must come in pairs, or IcI + 1 below would
            ' run past the end.
            ReDim Points2(points0.GetLength(0) - 1)

            For IcI = 0 To points0.GetLength(0) - 1
                Points2(IcI).X = points0(IcI, 0)
                ' Flips y within the limits. With limits 0 to 50, y = 10 becomes 40, which the
                ' matrix then places near the bottom.
                Points2(IcI).Y = LMaxY + LMinY - points0(IcI, 1)
            Next

            IcJ = 0
            ' The first pass only counts the segments to keep so that GCurveMarks can be sized. A
            ' segment is kept if either end has its x or its y inside the limits. If none qualify,
            ' ReDim with -1 leaves an empty array and nothing is drawn.
            For IcI = 0 To points0.GetLength(0) - 1 Step 2
                If (Points2(IcI).Y <= LMaxY And Points2(IcI).Y >= LMinY) Or (Points2(IcI + 1).Y <= LMaxY And Points2(IcI + 1).Y >= LMinY) Or (Points2(IcI).X <= LMax And Points2(IcI).X >= LMin) Or (Points2(IcI + 1).X <= LMax And Points2(IcI + 1).X >= LMin) Then
                    IcJ = IcJ + 1
                End If
            Next

            ReDim GCurveMarks(IcJ - 1)

            IcJ = 0
            For IcI = 0 To points0.GetLength(0) - 1 Step 2
                Dim BallMarks2 As New Drawing2D.GraphicsPath
                If (Points2(IcI).Y <= LMaxY And Points2(IcI).Y >= LMinY) Or (Points2(IcI + 1).Y <= LMaxY And Points2(IcI + 1).Y >= LMinY) Or (Points2(IcI).X <= LMax And Points2(IcI).X >= LMin) Or (Points2(IcI + 1).X <= LMax And Points2(IcI + 1).X >= LMin) Then
                    ' Each coordinate is clamped to the frame on its own. An end outside the box
                    ' moves onto the border, and the segment is not cut where it crosses the
                    ' border, so its slope can change.
                    If Points2(IcI).X > LMax Then
                        Points2(IcI).X = LMax
                    End If
                    If Points2(IcI + 1).X > LMax Then
                        Points2(IcI + 1).X = LMax
                    End If
                    If Points2(IcI).X < LMin Then
                        Points2(IcI).X = LMin
                    End If
                    If Points2(IcI + 1).X < LMin Then
                        Points2(IcI + 1).X = LMin
                    End If
                    If Points2(IcI).Y > LMaxY Then
                        Points2(IcI).Y = LMaxY
                    End If
                    If Points2(IcI + 1).Y > LMaxY Then
                        Points2(IcI + 1).Y = LMaxY
                    End If
                    If Points2(IcI).Y < LMinY Then
                        Points2(IcI).Y = LMinY
                    End If
                    If Points2(IcI + 1).Y < LMinY Then
                        Points2(IcI + 1).Y = LMinY
                    End If

                    BallMarks2.AddLine(Points2(IcI), Points2(IcI + 1))
                    ' PointF is a structure, so DataPoints2 keeps copies in data units that the
                    ' later path transform does not change.
                    DataPoints2.Add(Points2(IcI))
                    DataPoints2.Add(Points2(IcI + 1))
                    GCurveMarks(IcJ) = BallMarks2
                    IcJ = IcJ + 1
                End If
            Next

            For IcI = 0 To GCurveMarks.Length - 1
                Incr = 2
                ' Every curve uses a 2-unit pen in the colour picked by GrafMode.
                GCurveMarks(IcI).Transform(LimitsTrans)
                gr.DrawPath(New Pen(GrafColor(GrafMode), Incr), GCurveMarks(IcI))
            Next


            If cbMarks.Checked Then
                ' Marks each kept (and clamped) end with a 4-unit circle. The single-slot
                ' MarkPoints array is reused, so it is reloaded before each transform.
                For IcI = 0 To DataPoints2.Count - 1
                    MarkPoints(0) = DataPoints2(IcI)
                    LimitsTrans.TransformPoints(MarkPoints)
                    gr.DrawEllipse(New Pen(GrafColor(GrafMode)), New RectangleF(MarkPoints(0).X - 2, MarkPoints(0).Y - 2, 4, 4))
                Next
            End If
        Next
        ' The cursor becomes a vertical line at LineMark(0).X spanning the full y range. In log
        ' modes that x is replaced in place by its log10 on every call.
        If tipoEsc = 0 Then
            LineMark(0).Y = LMinY
            LineMark(1).X = LineMark(0).X
            LineMark(1).Y = LMaxY
        Else
            LineMark(0).X = Math.Log10(LineMark(0).X)
            LineMark(0).Y = LMinY
            LineMark(1).X = LineMark(0).X
            LineMark(1).Y = LMaxY
        End If

        ' Drawn only when inside the x limits. TransformPoints overwrites LineMark, so afterwards
        ' it holds plot units rather than data values.
        If LineMark(0).X >= LMin And LineMark(0).X <= LMax Then
            LimitsTrans.TransformPoints(LineMark)
            gr.DrawLine(New Pen(Color.Gray), LineMark(0), LineMark(1))
        End If
    End Sub


    ''' <summary>
    ''' Maps GrafMode to a pen colour. Values outside 1 to 6 return the default Color structure,
    ''' which has zero alpha and draws nothing visible.
    ''' </summary>
    Function GrafColor(ByVal cor As Short) As Color
        Select Case cor
            Case 1
                GrafColor = Color.Blue
            Case 2
                GrafColor = Color.Green
            Case 3
                GrafColor = Color.Yellow
            Case 4
                GrafColor = Color.Magenta
            Case 5
                GrafColor = Color.Silver
            Case 6
                GrafColor = Color.Violet
        End Select

    End Function

    ''' <summary>
    ''' Toggling the marks re-runs CalcBallPos and then redraws both plots, because the marks are
    ''' only drawn while plotting.
    ''' </summary>
    Private Sub cbMarks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMarks.CheckedChanged
        CalcBallPos()
        GeraGraf1(GrafTP)
        GeraDiag(DiagTP)
    End Sub

    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        FrmModeSelec2.ShowDialog()
    End Sub
    ''' <summary>
    ''' If neither option box is checked, NXL keeps its previous value. tbXL gets NXL + 1 evenly
    ''' spaced fractions from 0 to 1; with NXL 4 that is 0, 0.25, 0.5, 0.75 and 1. An NXL of 0 gives
    ''' 0 / 0, which is NaN.
    ''' </summary>
    Sub calcXL()
        Dim isc As Short
        Dim ValXL As Double
        If cbAnalytical.Checked Then
            NXL = CInt(tbNumInt.Text)
        ElseIf cbNumerical.Checked Then
            NXL = CInt(tbNumericN.Text)
        End If
        ReDim tbXL(NXL)

        For isc = 0 To NXL
            ValXL = isc / NXL
            tbXL(isc) = ValXL
        Next
        ' The starting index is the middle of the table, whose value is shown with a dot as the
        ' decimal separator.
        XLInd = NXL / 2

        LBXL.Text = tbXL(XLInd).ToString.Replace(",", ".")

    End Sub


    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        ' Steps up one entry but never past NXL, the last index of tbXL.
        If XLInd < NXL Then
            XLInd = XLInd + 1
            LBXL.Text = tbXL(XLInd).ToString.Replace(",", ".")
        End If
    End Sub

    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        ' Steps down one entry but never below 0.
        If XLInd > 0 Then
            XLInd = XLInd - 1
            LBXL.Text = tbXL(XLInd).ToString.Replace(",", ".")
        End If
    End Sub
    ''' <summary>
    ''' File.Delete does not throw when the file is missing, and any other delete error is ignored
    ''' because CreateText overwrites the file anyway. The path is plain concatenation, so ImpFile4
    ''' must supply its own separator.
    ''' </summary>
    Sub GeraImp4(ByVal dms As Short)
        Dim i As Short
        Try
            File.Delete(Directory.GetCurrentDirectory + ImpFile4)
        Catch exp As Exception
        End Try
        Try
            Dim file_wr As StreamWriter
            file_wr = File.CreateText(Directory.GetCurrentDirectory + ImpFile4)
            ' The line order is fixed: dms, IndLen + 1, GrafMode, the count of ntList2 and its
            ' entries, the scale text, 1 or 2 for the plan option, then XLInd + 1. Anything that
            ' reads the file depends on this order.
            file_wr.WriteLine(dms)
            file_wr.WriteLine(IndLen + 1)
            file_wr.WriteLine(GrafMode)
            file_wr.WriteLine(ntList2.Length)
            For i = 0 To ntList2.Length - 1
                file_wr.WriteLine(ntList2(i))
            Next

            file_wr.WriteLine(tbScale.Text)
            If rb2DInPlan.Checked Then
                file_wr.WriteLine(1)
            Else
                file_wr.WriteLine(2)
            End If
            file_wr.WriteLine(XLInd + 1)

            file_wr.Close()
        Catch exp As Exception
            ' Any failure while creating or writing the file ends in this message box only.
            MsgBox("Can't write file")
        End Try
    End Sub

    Private Sub rbStabAna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbStabAna.CheckedChanged
    End Sub

    Private Sub rbVibAna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVibAna.CheckedChanged
    End Sub

    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        ' Copies the image only when the picture box has one, so an empty box puts nothing on the
        ' clipboard.
        If PictureBox4.Image IsNot Nothing Then Clipboard.SetDataObject(PictureBox4.Image)
    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        If PictureBox5.Image IsNot Nothing Then Clipboard.SetDataObject(PictureBox5.Image)
    End Sub


End Class
