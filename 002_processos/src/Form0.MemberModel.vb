' Draws a beam-like member model, with its supports and load figures, onto PictureBox3. The
' figures come either from analytical values typed into tbN, tbMy, tbMz and tbB, or from numerical
' values collected through dialogs. GeraAnalyseModel and GeraNumericalModel pick figures by index
' from leFig and wrap each load as a figure-plus-value pair so the value is drawn as a label, then
' hand the list to GeraImagem3. GeraImagem3 asks LimsFigs, which flattens the figures through
' ConcFigs, for the bounding box, derives one uniform scale and draws each consecutive point pair
' as a line. The numerical path also fills the form-level PtosNumeric array, which must be filled
' before GeraImagem3 is called with Nump True because that call plots it as red dots. Dialog
' handlers store their results in form-level Numeric* fields that GeraNumericalModel reads, and
' support radio buttons trigger a redraw through CallGeraGraph3.
Imports System.Drawing.Drawing2D

Partial Public Class Form0
    '------------------------------------------------------------------
    '------imagem retangular alongada
    '------------------------------------------------------------------
    Public Sub GeraImagem3(ByVal FigsLST As ArrayList, ByVal Nump As Boolean)
        Dim GraphImg As Graphics
        Dim i, k, j1, idFig As Integer
        Dim Lims() As Double
        Dim Xmx, Ymn, YMx, Xmn As Double
        Dim espessura As Short
        Dim MyPen As Pen
        Dim Plano(espessura / 2) As Drawing2D.GraphicsPath
        Dim Ptos1() As System.Drawing.PointF
        Dim PtosNum() As System.Drawing.PointF
        Dim esp, j2 As Integer
        Dim GraphMatrix As New Drawing2D.Matrix 'matriz de transformação, qdo aplicada cresce ao inverso 
        Dim GraphMatrix2 As New Drawing2D.Matrix 'matriz de transformação, qdo aplicada cresce ao inverso 
        Dim corFigura As New Color
        Dim font_im As New Font("Arial", 16)

        Dim LimsAux(4) As Double
        Dim FigsLSTaux As ArrayList
        Dim figura(,) As Double
        Dim figura_aux As New ArrayList

        Ptos1 = New Drawing.PointF(espessura) {}

        ' Numeric points are added to a shallow clone rather than to FigsLST, so they widen the
        ' bounding box without becoming a figure that the drawing loop would try to render.
        If Nump = True Then
            FigsLSTaux = New ArrayList
            FigsLSTaux = FigsLST.Clone
            FigsLSTaux.Add(PtosNumeric)
            ' PtosNum is sized to the row count of PtosNumeric, one screen point per numeric
            ' station.
            LimsAux = LimsFigs(FigsLSTaux) : ReDim PtosNum(PtosNumeric.GetLength(0) - 1)
        Else
            LimsAux = LimsFigs(FigsLST)
        End If

        ' LimsFigs returns the bounds in the order Xmax, Xmin, Ymax, Ymin.
        Xmx = LimsAux(0)
        Xmn = LimsAux(1)
        YMx = LimsAux(2)
        Ymn = LimsAux(3)

        ' A zero width or height, as with a single point or a purely horizontal model, is replaced
        ' by 1 so the later divisions stay finite.
        Dim lx As Double = (Xmx - Xmn)
        If lx = 0 Then lx = 1
        Dim deltaX As Double = YMx - Ymn
        If deltaX = 0 Then
            deltaX = 1
        End If
        Dim escala As Double = lx / deltaX

        Dim EscalaX, EscalaY As Double
        ' Both branches give one uniform scale equal to Height / max(width, height). A tall model
        ' has EscalaX = lx/deltaX, so the x factor reduces to H/deltaX. A wide model has EscalaY =
        ' deltaX/lx, so the y factor reduces to H/lx. For example, lx = 10, deltaX = 2 and a 200
        ' px high box give 20 px per unit on both axes.
        If escala < 1 Then
            EscalaX = escala
            EscalaY = 1
        Else
            EscalaX = 1
            EscalaY = deltaX / lx
        End If
        MyPen = New Pen(Color.Gold, 2)
        GraphImg = GetGraf(3) 'cria o objeto Graficos para fazer os desenhos
        GraphImg.Clear(Color.Black) 'definições iniciais
        GraphImg.ScaleTransform(1, 1)  ' escala 100%=1
        ' The origin is moved to one twelfth of the width from the left and to half the height,
        ' leaving a left margin and vertical room for figures below the axis.
        GraphImg.TranslateTransform(PictureBox3.Width / 12, PictureBox3.Height / 2)
        ' Multiplying by Height/Width cancels the Width in the x factor, so x ends up scaled by
        ' the box height like y, which keeps the proportions undistorted.
        Dim escalaPty As Double = PictureBox3.Height / PictureBox3.Width

        GraphMatrix.Scale(PictureBox3.Width / lx * EscalaX * escalaPty, PictureBox3.Height / deltaX * EscalaY)
        GraphMatrix2.Scale(PictureBox3.Width / lx * EscalaX * escalaPty, PictureBox3.Height / deltaX * EscalaY)
        GraphMatrix.Translate(-Xmn, 0)
        GraphMatrix2.Translate(-Xmn, -Ymn)

        GraphImg.SmoothingMode = SmoothingMode.AntiAlias
        GraphImg.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        For idFig = 0 To FigsLST.Count - 1
            Dim texto As String = ""

            ' The entry kind is told apart by its runtime type name. A bare figure has no label,
            ' while a wrapped entry supplies its label from item 1.
            If FigsLST.Item(idFig).GetType.ToString = "System.Double[,]" Then
                figura = FigsLST.Item(idFig)
            Else
                figura_aux = New ArrayList
                figura_aux = FigsLST.Item(idFig)
                figura = figura_aux.Item(0)
                texto = figura_aux.Item(1)
            End If
            ' The row count is stored in espessura and drives the point buffer size, the pair loop
            ' and the number of paths drawn.
            espessura = figura.GetLength(0)
            ReDim Ptos1(espessura - 1)
            For j1 = 0 To espessura - 1
                Ptos1(j1).X = figura(j1, 0)
                Ptos1(j1).Y = YMx - figura(j1, 1)
            Next
            GraphMatrix.TransformPoints(Ptos1)
            i = 0
            ReDim Plano(espessura)

            ' Rows are consumed in pairs (0-1, 2-3, ...), and each pair becomes its own one-line
            ' path, so a figure is a set of separate segments rather than a polyline.
            For j1 = 0 To espessura - 1 Step (2)
                Dim Caminho As New Drawing2D.GraphicsPath
                Caminho.AddLine((Ptos1(j1)), (Ptos1(j1 + 1)))
                Plano(i) = Caminho
                i += 1
            Next

            ' The width and colour of the whole figure come from the first row only. Later rows'
            ' columns 2 and 3 are ignored.
            esp = figura(0, 2)
            corFigura = FigColor(figura(0, 3))

            For j1 = 0 To espessura / 2 - 1
                GraphImg.DrawPath(New System.Drawing.Pen(corFigura, esp), Plano(j1))
            Next

            ' The label is centred on the first segment. For example, a segment from (0,0) to
            ' (100,40) in screen units puts the text's top-left corner at (50,20).
            If texto <> "" Then
                Dim ponto As New Drawing.PointF
                ponto.X = (Ptos1(0).X + Ptos1(1).X) / 2
                ponto.Y = (Ptos1(0).Y + Ptos1(1).Y) / 2
                GraphImg.DrawString(texto, font_im, New SolidBrush(corFigura), ponto)
            End If
        Next idFig
        '---------------------------------------------------------------------
        'Função para plotagem dos pontos numericos
        '---------------------------------------------------------------------
        If Nump Then
            ' Numeric stations use the same flip and matrix as the figures, so the dots line up
            ' with the drawn member.
            For j1 = 0 To PtosNumeric.GetLength(0) - 1
                PtosNum(j1).X = PtosNumeric(j1, 0)
                PtosNum(j1).Y = YMx - PtosNumeric(j1, 1)
            Next
            GraphMatrix.TransformPoints(PtosNum)
            For j2 = 0 To PtosNumeric.GetLength(0) - 1
                ' Each dot is a 4×4 ellipse offset by 2 px so it is centred on the station.
                GraphImg.FillEllipse(New SolidBrush(Color.Red), New RectangleF(PtosNum(j2).X - 2, PtosNum(j2).Y - 2, 4, 4))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns the bounding box of every figure in the list as a Double array: Xmax at index 0,
    ''' Xmin at 1, Ymax at 2 and Ymin at 3. Labelled entries contribute only their figure.
    ''' </summary>
    Public Function LimsFigs(ByVal FigsLst As ArrayList) As Double()
        Dim figuraAux As ArrayList
        Dim Lims(4) As Double
        Dim ConcFig(,) As Double
        Dim i, j As Integer
        figuraAux = New ArrayList
        For i = 0 To FigsLst.Count - 1
            If FigsLst.Item(i).GetType.ToString = "System.Double[,]" Then
                figuraAux.Add(FigsLst.Item(i))
            Else

                Dim Aux As New ArrayList
                Aux = FigsLst.Item(i)
                figuraAux.Add(Aux.Item(0))

            End If

        Next i
        '-----------------------------------------------------------------------
        'monta a figura global com todos os conjuntos xy
        '-----------------------------------------------------------------------
        ConcFig = ConcFigs(figuraAux)
        'Trativo para colocação dos vetores no 1o quadrante.
        Dim Xmx, Ymn, YMx, Xmn As Double
        ' Starting from the first row instead of sentinel values means the extremes are always
        ' real coordinates. One row gives equal minimum and maximum, which GeraImagem3 then widens
        ' to 1.
        Xmx = ConcFig(0, 0)
        Xmn = ConcFig(0, 0)
        YMx = ConcFig(0, 1)
        Ymn = ConcFig(0, 1)
        j = ConcFig.GetLength(0)
        For i = 1 To j - 1
            If Xmx < ConcFig(i, 0) Then
                Xmx = ConcFig(i, 0)
            End If
            If Xmn > ConcFig(i, 0) Then
                Xmn = ConcFig(i, 0)
            End If
            If YMx < ConcFig(i, 1) Then
                YMx = ConcFig(i, 1)
            End If
            If Ymn > ConcFig(i, 1) Then
                Ymn = ConcFig(i, 1)
            End If
        Next i
        Lims(0) = Xmx
        Lims(1) = Xmn
        Lims(2) = YMx
        Lims(3) = Ymn
        Return Lims
    End Function
    ''' <summary>
    ''' Stacks the rows of all figures into one array. The first pass counts the rows so the array
    ''' is sized once, and the second copies each figure at offset k. For example, figures of 4 and
    ''' 2 rows give 6 rows, with the second figure starting at row 4. Only columns 0 to 2 are
    ''' copied, and column 3 stays zero.
    ''' </summary>
    Public Function ConcFigs(ByVal FigLst As ArrayList) As Double(,)

        Dim Concfig(,) As Double
        Dim Figura(,) As Double
        Dim i, j, k As Short
        k = 0

        For i = 0 To FigLst.Count - 1
            Figura = FigLst.Item(i)
            k += Figura.GetLength(0)
        Next
        ReDim Concfig(k - 1, 3)
        k = 0
        For i = 0 To FigLst.Count - 1
            Figura = FigLst.Item(i)
            For j = 0 To Figura.GetLength(0) - 1
                Concfig(j + k, 0) = Figura(j, 0)
                Concfig(j + k, 1) = Figura(j, 1)
                Concfig(j + k, 2) = Figura(j, 2)
            Next
            k += Figura.GetLength(0)
        Next

        Return Concfig
    End Function
    ''' <summary>
    ''' Builds the analytical model. Figures 0, 2 and 4 are always drawn, then load figures are
    ''' added according to N, the moment of the selected plane (My when rdXY is checked, otherwise
    ''' Mz) and B. Each load figure is wrapped with its value so GeraImagem3 labels it.
    ''' </summary>
    Public Sub GeraAnalyseModel(ByVal N As Double, ByVal My As Double, ByVal Mz As Double, ByVal B As Double)
        Dim ListOfFigsLSt As New ArrayList

        ListOfFigsLSt.Add(leFig(0))
        ListOfFigsLSt.Add(leFig(2))
        ListOfFigsLSt.Add(leFig(4))

        Dim nloadsLSt As ArrayList
        ' The value of N changes which figure indices represent the moment and B. With N nonzero,
        ' the moment uses 9 and 11, and B uses 19 alongside a moment or 18 alone. With N zero, the
        ' moment uses 9 and 10, and B uses 18 alongside a moment or 17 alone.
        If N <> 0 Then
            nloadsLSt = New ArrayList
            nloadsLSt.Add(leFig(6))
            nloadsLSt.Add(N)
            ListOfFigsLSt.Add(nloadsLSt)

            ' This branch and its Else differ only in passing My or Mz, so a change to the figure
            ' choice must be made in both.
            If rdXY.Checked Then

                If My <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(9))
                    nloadsLSt.Add(My)
                    ListOfFigsLSt.Add(nloadsLSt)

                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(11))
                    nloadsLSt.Add(My)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If B <> 0 Then

                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(19))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)

                    End If

                Else
                    ' With no moment, B is drawn alone with figure 18. For example, N = 5, My = 0
                    ' and B = 2 under rdXY add figure 6 labelled 5 and figure 18 labelled 2.
                    If B <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            Else


                If Mz <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(9))
                    nloadsLSt.Add(Mz)
                    ListOfFigsLSt.Add(nloadsLSt)

                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(11))
                    nloadsLSt.Add(Mz)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If B <> 0 Then

                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(19))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)

                    End If

                Else
                    If B <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If

            End If
        Else

            If rdXY.Checked Then

                If My <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(9))
                    nloadsLSt.Add(My)
                    ListOfFigsLSt.Add(nloadsLSt)

                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(10))
                    nloadsLSt.Add(My)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If B <> 0 Then

                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)

                    End If

                Else
                    If B <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(17))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            Else


                If Mz <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(9))
                    nloadsLSt.Add(Mz)
                    ListOfFigsLSt.Add(nloadsLSt)

                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(10))
                    nloadsLSt.Add(Mz)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If B <> 0 Then

                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)

                    End If

                Else
                    If B <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(17))
                        nloadsLSt.Add(B)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If

            End If
        End If
        ' The analytical model has no numeric stations, so Nump is False and PtosNumeric is
        ' neither read nor plotted.
        GeraImagem3(ListOfFigsLSt, False)
    End Sub
    ''' <summary>
    ''' Builds the numerical model from the form-level Numeric* fields set by the dialogs, mirroring
    ''' the analytical figure choice. It adds supports chosen by the rbMD2* or rbMD3* buttons, a
    ''' distributed load shifted by A, and the numeric stations.
    ''' </summary>
    Public Sub GeraNumericalModel(ByVal N As Short)

        Dim ListOfFigsLSt As New ArrayList
        Dim nloadsLSt As ArrayList
        Dim figaux(,) As Double, i As Short

        ' PtosNumeric gets N+1 rows spaced evenly along x from 0 to 10 with y = 0. For example, N
        ' = 4 gives x = 0, 2.5, 5, 7.5 and 10. Column 2 is left at zero.
        ReDim PtosNumeric(N, 2)
        For i = 1 To N + 1
            PtosNumeric(i - 1, 0) = (10 / N) * (i - 1)
            PtosNumeric(i - 1, 1) = 0
        Next

        If rdXY.Checked = True Then
            ' The support figures are 0, 2 and 4 for SS, 0 and 3 for CF, and 1, 3 and 5 for CC.
            ' Any other selection uses 0, 3 and 4.
            If rbMD2SS.Checked Then
                'definir as figuras
                ListOfFigsLSt.Add(leFig(0))
                ListOfFigsLSt.Add(leFig(2))
                ListOfFigsLSt.Add(leFig(4))
            ElseIf rbMD2CF.Checked Then
                ListOfFigsLSt.Add(leFig(0))
                ListOfFigsLSt.Add(leFig(3))
            ElseIf rbMD2CC.Checked Then
                ListOfFigsLSt.Add(leFig(1))
                ListOfFigsLSt.Add(leFig(3))
                ListOfFigsLSt.Add(leFig(5))
            Else
                ListOfFigsLSt.Add(leFig(0))
                ListOfFigsLSt.Add(leFig(3))
                ListOfFigsLSt.Add(leFig(4))
            End If
            If NumericMy1 <> 0 Then
                nloadsLSt = New ArrayList
                nloadsLSt.Add(leFig(9))
                nloadsLSt.Add(NumericMy1)
                ListOfFigsLSt.Add(nloadsLSt)
            End If
            ' CC draws N with figure 7 and every other support uses 6. The My2 and B figure choice
            ' then follows the same N-dependent table as GeraAnalyseModel.
            If NumericN <> 0 Then

                If rbMD2CC.Checked Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(7))
                    nloadsLSt.Add(NumericN)
                    ListOfFigsLSt.Add(nloadsLSt)
                Else
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(6))
                    nloadsLSt.Add(NumericN)
                    ListOfFigsLSt.Add(nloadsLSt)
                End If

                If NumericMy2 <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(11))
                    nloadsLSt.Add(NumericMy2)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If NumericB <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(19))
                        nloadsLSt.Add(NumericB)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    If NumericB <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(NumericB)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            Else
                If NumericMy2 <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(10))
                    nloadsLSt.Add(NumericMy2)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If NumericB <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(NumericB)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    ' Without N or My2, B uses figure 18 for CC and figure 17 otherwise.
                    If NumericB <> 0 Then
                        If rbMD2CC.Checked Then
                            nloadsLSt = New ArrayList
                            nloadsLSt.Add(leFig(18))
                            nloadsLSt.Add(NumericB)
                            ListOfFigsLSt.Add(nloadsLSt)
                        Else
                            nloadsLSt = New ArrayList
                            nloadsLSt.Add(leFig(17))
                            nloadsLSt.Add(NumericB)
                            ListOfFigsLSt.Add(nloadsLSt)

                        End If
                    End If
                End If

            End If
            ' Figures 13 and 12 draw Py with and without Nx. The Qy figure depends on how many of
            ' Nx and Py are present: 16 with both, 15 with one and 14 with neither.
            If NumericNx <> 0 Then
                nloadsLSt = New ArrayList
                nloadsLSt.Add(leFig(8))
                nloadsLSt.Add(NumericNx)
                ListOfFigsLSt.Add(nloadsLSt)
                If NumericPy <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(13))
                    nloadsLSt.Add(NumericPy)
                    ListOfFigsLSt.Add(nloadsLSt)
                    If NumericQy <> 0 Then
                        ' The Qy figure is moved right by 10 × NumericA on the array that leFig
                        ' returns. For example, A = 0.3 shifts every row's x by 3 units on the 0
                        ' to 10 span of the stations.
                        figaux = leFig(16)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericA
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQy)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    If NumericQy <> 0 Then
                        figaux = leFig(15)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericA
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQy)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            Else
                If NumericPy <> 0 Then

                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(12))
                    nloadsLSt.Add(NumericPy)
                    ListOfFigsLSt.Add(nloadsLSt)
                    If NumericQy <> 0 Then
                        figaux = leFig(15)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericA
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQy)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    If NumericQy <> 0 Then
                        figaux = leFig(14)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericA
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQy)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            End If

        Else

            ' The Else plane repeats the rdXY logic with the Mz, Pz, Qz and NumericAz fields and
            ' the rbMD3* supports, so the figure indices stay identical between the two planes.
            If rbMD3SS.Checked Then
                'definir as figuras
                ListOfFigsLSt.Add(leFig(0))
                ListOfFigsLSt.Add(leFig(2))
                ListOfFigsLSt.Add(leFig(4))
            ElseIf rbMD3CF.Checked Then
                ListOfFigsLSt.Add(leFig(0))
                ListOfFigsLSt.Add(leFig(3))
            ElseIf rbMD3CC.Checked Then
                ListOfFigsLSt.Add(leFig(1))
                ListOfFigsLSt.Add(leFig(3))
                ListOfFigsLSt.Add(leFig(5))
            Else
                ListOfFigsLSt.Add(leFig(0))
                ListOfFigsLSt.Add(leFig(3))
                ListOfFigsLSt.Add(leFig(4))
            End If
            If NumericMz1 <> 0 Then
                nloadsLSt = New ArrayList
                nloadsLSt.Add(leFig(9))
                nloadsLSt.Add(NumericMz1)
                ListOfFigsLSt.Add(nloadsLSt)
            End If

            If NumericN <> 0 Then

                If rbMD3CC.Checked Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(7))
                    nloadsLSt.Add(NumericN)
                    ListOfFigsLSt.Add(nloadsLSt)
                Else
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(6))
                    nloadsLSt.Add(NumericN)
                    ListOfFigsLSt.Add(nloadsLSt)
                End If

                If NumericMz2 <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(11))
                    nloadsLSt.Add(NumericMz2)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If NumericB <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(19))
                        nloadsLSt.Add(NumericB)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    If NumericB <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(NumericB)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            Else
                If NumericMz2 <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(10))
                    nloadsLSt.Add(NumericMz2)
                    ListOfFigsLSt.Add(nloadsLSt)

                    If NumericB <> 0 Then
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(leFig(18))
                        nloadsLSt.Add(NumericB)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    If NumericB <> 0 Then
                        If rbMD3CC.Checked Then
                            nloadsLSt = New ArrayList
                            nloadsLSt.Add(leFig(18))
                            nloadsLSt.Add(NumericB)
                            ListOfFigsLSt.Add(nloadsLSt)
                        Else
                            nloadsLSt = New ArrayList
                            nloadsLSt.Add(leFig(17))
                            nloadsLSt.Add(NumericB)
                            ListOfFigsLSt.Add(nloadsLSt)

                        End If
                    End If
                End If

            End If
            If NumericNx <> 0 Then
                nloadsLSt = New ArrayList
                nloadsLSt.Add(leFig(8))
                nloadsLSt.Add(NumericNx)
                ListOfFigsLSt.Add(nloadsLSt)
                If NumericPz <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(13))
                    nloadsLSt.Add(NumericPz)
                    ListOfFigsLSt.Add(nloadsLSt)
                    If NumericQz <> 0 Then
                        figaux = leFig(16)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericAz
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQz)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    If NumericQz <> 0 Then
                        figaux = leFig(15)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericAz
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQz)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            Else
                If NumericPz <> 0 Then
                    nloadsLSt = New ArrayList
                    nloadsLSt.Add(leFig(12))
                    nloadsLSt.Add(NumericPz)
                    ListOfFigsLSt.Add(nloadsLSt)
                    If NumericQz <> 0 Then
                        figaux = leFig(15)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericAz
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQz)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                Else
                    If NumericQz <> 0 Then
                        figaux = leFig(14)
                        For i = 0 To figaux.GetLength(0) - 1
                            figaux(i, 0) += 10 * NumericAz
                        Next
                        nloadsLSt = New ArrayList
                        nloadsLSt.Add(figaux)
                        nloadsLSt.Add(NumericQz)
                        ListOfFigsLSt.Add(nloadsLSt)
                    End If
                End If
            End If
        End If
        ' Nump is True so the stations filled above are included in the bounds and drawn as dots.
        GeraImagem3(ListOfFigsLSt, True)
    End Sub
    ''' <summary>
    ''' Redraws the analytical model from the text boxes.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        GeraImgForm3()
    End Sub
    Public Sub GeraImgForm3()
        Dim N, My, Mz, B As Double
        ' Points become the culture's decimal mark before conversion, so a point is read as the
        ' decimal mark under the current culture. Empty or non-numeric text throws InvalidCastException,
        ' and nothing here catches it.
        N = CType(tbN.Text.Replace(".", DecimalMark()), Double)
        My = CType(tbMy.Text.Replace(".", DecimalMark()), Double)
        Mz = CType(tbMz.Text.Replace(".", DecimalMark()), Double)
        B = CType(tbB.Text.Replace(".", DecimalMark()), Double)

        ' Assigning all four values before the call means a conversion error in any box stops the
        ' redraw completely.
        GeraAnalyseModel(N, My, Mz, B)
    End Sub
    ''' <summary>
    ''' The DialogResult is compared as an Integer, and only a result of 0 skips the update. The new
    ''' values are read from FormNumericN after frmNumericN closes.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Dim ret As Integer
        ret = frmNumericN.ShowDialog()
        If ret = 0 Then Exit Sub
        NumericNx = FormNumericN.nx
        NumericN = FormNumericN.N
    End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        'caixa interativa com os dados do esforço My
        Dim ret As Integer
        ' For CF, CC and CS supports, tbMy_1 is locked at "0", a number in any culture. For CC, tbMy2 is locked as well.
        ' The stored values change only when the dialog returns a nonzero result.
        If rbMD2CF.Checked Or rbMD2CC.Checked Or rbMD2CS.Checked Then
            frmNumericMy.tbMy_1.Enabled = False
            frmNumericMy.tbMy_1.Text = "0"
        Else
            frmNumericMy.tbMy_1.Enabled = True

        End If
        If rbMD2CC.Checked Then
            frmNumericMy.tbMy2.Enabled = False
            frmNumericMy.tbMy2.Text = "0"
        Else
            frmNumericMy.tbMy2.Enabled = True
        End If
        ' The results are stored in the fields GeraNumericalModel uses for the XY plane.
        ret = frmNumericMy.ShowDialog()
        If ret = 0 Then Exit Sub
        NumericMy1 = FormNumericMy.My1
        NumericMy2 = FormNumericMy.My2
        NumericPy = FormNumericMy.Py
        NumericQy = FormNumericMy.Qy
        NumericA = FormNumericMy.A
    End Sub
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        'caixa de dialago que busca o valor de B
        Dim ret As Integer
        ret = frmNumericB.ShowDialog()
        If ret = 0 Then Exit Sub
        NumericB = FormNumericB.B
    End Sub
    ''' <summary>
    ''' Converts tbNumericN to the station count. A non-numeric count raises an exception here,
    ''' whereas CallGeraGraph3 discards it.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        'Plotagem da analise NUMERICA
        GeraNumericalModel(CType(tbNumericN.Text, Integer))
    End Sub
    ''' <summary>
    ''' Mirrors Button38_Click for the Mz dialog and the rbMD3* supports, filling the fields used
    ''' for the other plane.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        'caixa interativa com os dados do esforço Mz
        Dim ret As Integer
        If rbMD3CF.Checked Or rbMD3CC.Checked Or rbMD3CS.Checked Then
            frmNumericMz.tbMz1.Enabled = False
            frmNumericMz.tbMz1.Text = "0"
        Else
            frmNumericMz.tbMz1.Enabled = True
        End If
        If rbMD3CC.Checked Then
            frmNumericMz.tbMz2.Enabled = False
            frmNumericMz.tbMz2.Text = "0"
        Else
            frmNumericMz.tbMz2.Enabled = True
        End If
        ret = frmNumericMz.ShowDialog()
        If ret = 0 Then Exit Sub
        NumericMz1 = FormNumericMz.Mz1
        NumericMz2 = FormNumericMz.Mz2
        NumericPz = FormNumericMz.Pz
        NumericQz = FormNumericMz.Qz
        NumericAz = FormNumericMz.A
    End Sub
    ''' <summary>
    ''' Selecting CC or CS disables the B dialog and clears NumericB and the dialog text, so a B
    ''' entered earlier is not drawn. CheckedChanged also fires on the button being cleared, so
    ''' switching supports can redraw twice.
    ''' </summary>
    Private Sub rbMD4CC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD4CC.CheckedChanged
        If rbMD4CC.Checked Then
            Button40.Enabled = False
            NumericB = 0
            frmNumericB.tbB.Text = 0
        End If
        CallGeraGraph3()
    End Sub
    Private Sub rbMD4CS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD4CS.CheckedChanged
        If rbMD4CS.Checked Then
            Button40.Enabled = False
            NumericB = 0
            frmNumericB.tbB.Text = 0
        End If
        CallGeraGraph3()
    End Sub
    ''' <summary>
    ''' CF and SS re-enable the B dialog but keep whatever NumericB currently holds.
    ''' </summary>
    Private Sub rbMD4CF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD4CF.CheckedChanged
        If rbMD4CF.Checked Then
            Button40.Enabled = True
        End If
        CallGeraGraph3()
    End Sub
    Private Sub rbMD4SS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD4SS.CheckedChanged
        If rbMD4SS.Checked Then
            Button40.Enabled = True
        End If
        CallGeraGraph3()
    End Sub

    ''' <summary>
    ''' Checking one option clears the other, though both can still be left unchecked.
    ''' </summary>
    Private Sub cbNumerical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNumerical.CheckedChanged
        If cbNumerical.Checked = True Then
            cbAnalytical.Checked = False
        End If
    End Sub
    Private Sub cbAnalytical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAnalytical.CheckedChanged
        If cbAnalytical.Checked = True Then
            cbNumerical.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Redraws the numerical model and discards any exception, so a radio change with an empty or
    ''' invalid station count leaves the picture unchanged instead of raising an error.
    ''' </summary>
    Public Sub CallGeraGraph3()
        Try
            GeraNumericalModel(CType(tbNumericN.Text, Integer))
        Catch ex As Exception

        End Try

    End Sub
End Class
