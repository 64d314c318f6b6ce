' Redraws a graph and its diagram when the scale type, the plotted mode or the selected length
' changes. Each scale button stores its graph type in GrafTP (0, 1 or 2) and its diagram type in
' DiagTP (0 or 1), and the mode and length buttons reuse those stored types. Redraws run in a
' fixed order: CalcBallPos places the marker, GeraGraf1 draws the graph, then leDiag and GeraDiag
' handle the diagram. LimsGraf reduces a two-column point array to its x and y extremes.
Option Strict Off
Option Explicit On 

Partial Public Class Form0

    ''' <summary>
    ''' Returns max x, min x, max y and min y in slots 0 to 3, seeded from row 0; for example, rows
    ''' (1,5), (3,2), (2,7) give 3, 1, 7, 2.
    ''' </summary>
    Public Function LimsGraf(ByVal Graf(,) As Double) As Double()
        Dim i As Integer
        Dim lim(4) As Double
        Dim maxx, minx, maxy, miny As Double
        maxx = Graf(0, 0) : minx = Graf(0, 0)
        maxy = Graf(0, 1) : miny = Graf(0, 1)
        For i = 1 To Graf.GetLength(0) - 1
            If maxx < Graf(i, 0) Then maxx = Graf(i, 0)
            If minx > Graf(i, 0) Then minx = Graf(i, 0)
            If maxy < Graf(i, 1) Then maxy = Graf(i, 1)
            If miny > Graf(i, 1) Then miny = Graf(i, 1)
        Next i
        lim(0) = maxx : lim(1) = minx
        lim(2) = maxy : lim(3) = miny
        LimsGraf = lim
    End Function
    Private Sub rbLog_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLog.CheckedChanged
        If rbLog.Checked Then
            ' Unlike the other scale handlers, this one swallows failures, so GrafTP and DiagTP
            ' keep their old values if a call fails before they are set.
            Try
                CalcBallPos()

                GeraGraf1(1)
                GrafTP = 1
                leDiag()
                GeraDiag(1)
                DiagTP = 1
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub rbLogLog_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLogLog.CheckedChanged
        If rbLogLog.Checked Then
            CalcBallPos()
            GeraGraf1(2)
            GrafTP = 2
            leDiag()
            ' Log-log shares diagram type 1 with the log scale; only the graph type differs.
            GeraDiag(1)
            DiagTP = 1
        End If
    End Sub


    Private Sub rbRecScale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRecScale.CheckedChanged
        If rbRecScale.Checked Then
            CalcBallPos()
            GeraGraf1(0)
            GrafTP = 0
            leDiag()
            GeraDiag(0)
            DiagTP = 0
        End If

    End Sub

    Private Sub CBChangeLimits_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBChangeLimits.CheckedChanged
        If CBChangeLimits.Checked = True Then
            Me.GBLimits.Enabled = True
        Else
            Me.GBLimits.Enabled = False
        End If
    End Sub

    Private Sub Button62_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button62.Click
        ' Redraws with the stored scale types without calling leGraf1 or leDiag.
        CalcBallPos()

        GeraGraf1(GrafTP)
        GeraDiag(DiagTP)
    End Sub

    Private Sub Button50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button50.Click
        ' GrafMode is 1-based and capped by the number in tbNsm; CDbl throws if that text is not
        ' numeric.
        If GrafMode < CDbl(tbNsm.Text) Then
            GrafMode = GrafMode + 1S
            Me.LBMode.Text = GrafMode
            leGraf1()
            CalcBallPos()
            GeraGraf1(GrafTP)
            leDiag()
            GeraDiag(DiagTP)
            actLabels()
        End If
    End Sub

    Private Sub Button49_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button49.Click
        ' The lower bound of 1 keeps GrafMode - 1 a valid GrafLST index in CalcBallPos.
        If GrafMode > 1S Then
            GrafMode = GrafMode - 1S
            Me.LBMode.Text = GrafMode
            leGraf1()
            CalcBallPos()
            GeraGraf1(GrafTP)
            leDiag()
            GeraDiag(DiagTP)
            actLabels()
        End If
    End Sub

    Private Sub CBMPlots_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBMPlots.CheckedChanged
        ' Any error from this redraw is ignored, and the marker is not recalculated.
        Try
            leGraf1()
            GeraGraf1(GrafTP)
            leDiag()
            GeraDiag(DiagTP)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button48_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button48.Click
        ' IndLen stays within 0 to NLen - 1 so that Lengths(IndLen) remains valid.
        If IndLen < (NLen - 1S) Then
            IndLen = IndLen + 1S
            CalcBallPos()
            GeraGraf1(GrafTP)
            leDiag()
            GeraDiag(DiagTP)
            Me.LBLenSel.Text = Lengths(CInt(IndLen))
            actLabels()
        End If
    End Sub
    Public Sub CalcBallPos()

        Dim ux As Short
        Dim GrafAtual(,) As Double 'Grafico atual
        GrafAtual = GrafLST.Item(GrafMode - 1)
        ' ReDim without Preserve resets both arrays, so a length that falls outside every segment
        ' leaves BallPos(0) and LineMark(0) at their defaults.
        ReDim BallPos(1)
        ReDim LineMark(2)
        ' Rows are read in pairs as segment ends; a segment that spans the length places the ball
        ' there with the first row's y, and later matches overwrite earlier ones. For example,
        ' rows (0,4), (2,4), (2,6), (5,6) with length 3 place the ball at (3,6).
        For ux = 0 To GrafAtual.GetLength(0) - 1 Step 2
            If ((Lengths(CInt(IndLen)) >= GrafAtual(ux, 0)) And (Lengths(CInt(IndLen)) <= GrafAtual(ux + 1, 0))) Then
                BallPos(0).X = Lengths(CInt(IndLen))
                BallPos(0).Y = GrafAtual(ux, 1)
                LineMark(0).X = Lengths(CInt(IndLen))
            End If
        Next

    End Sub

    Private Sub Button43_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button43.Click
        ' Stops at index 0, mirroring the upper bound in Button48.
        If IndLen > 0S Then
            IndLen = IndLen - 1S
            CalcBallPos()
            GeraGraf1(GrafTP)
            leDiag()
            GeraDiag(DiagTP)
            Me.LBLenSel.Text = Lengths(CInt(IndLen))
            actLabels()
        End If
    End Sub
End Class
