' Builds the solver input file for a member analysis from the form's fields, runs the external
' solver, and loads its output into curve and diagram lists for plotting. Button60_Click drives
' the main path: LeLength checks and stores the member lengths, GeraImp3 writes the input file,
' CallGbt(2) runs the solver, then LeOut3 reads the output lines into Out3, which leGraf1 and
' leDiag slice into blocks using tbNsm and GrafMode. Radio and check box handlers reset some load
' values and redraw previews, and other buttons write alternative inputs with GeraImp4 and open
' result forms. The routines share form-level state (Out3, Lengths, GrafMode, GrafLST, Graf1,
' DiagLST), so Out3 and GrafMode must be set before the curve and diagram readers run.
Imports System.IO
Imports System.Math

Partial Public Class Form0

    ''' <summary>
    ''' Writes the solver input as one value per line, with no labels, so each value's meaning comes
    ''' only from its place in the write order: mode flag, tbNsm, length count and lengths, then
    ''' either six analytical fields or the numeric block of integration type, four support codes
    ''' and fixed-layout load records.
    ''' </summary>
    Sub GeraImp3()
        Try
            ' The path is the current directory string joined directly to ImpFile3. A failed
            ' delete only shows a message and writing continues; CreateText overwrites an existing
            ' file anyway.
            File.Delete(System.IO.Directory.GetCurrentDirectory & ImpFile3)
        Catch ex As Exception
            MsgBox("Error")
        End Try
        Try
            ' Create a new file     .
            Dim filestream As StreamWriter = File.CreateText(System.IO.Directory.GetCurrentDirectory & ImpFile3)
            ' The first line selects the layout that follows: 1 for the analytical block, 2 for
            ' the numeric block.
            If cbAnalytical.Checked Then
                filestream.WriteLine(1)
            Else
                filestream.WriteLine(2)

            End If

            Dim stTemp As String()
            Dim LenStr As Char() = {"#"}
            ' Splits on '#' the same way LeLength does, so the count written next matches the
            ' lengths validated there.
            stTemp = TTrim(tbLength.Text, "#").Split(LenStr)
            filestream.WriteLine(tbNsm.Text)
            ' The count precedes the lengths; for tbLength "2#3,5" this writes 2, then 2 and 3.5.
            filestream.WriteLine(stTemp.Length)
            Dim i As Short
            For i = 0 To stTemp.Length - 1
                ' Commas become dots so the file always carries a dot as decimal mark, whatever
                ' the user typed.
                filestream.WriteLine(stTemp(i).Replace(",", "."))
            Next

            If cbAnalytical.Checked Then
                'Geraçao para integral numeric
                filestream.WriteLine(tbNumInt.Text.Replace(",", "."))
                filestream.WriteLine(tbHWays.Text.Replace(",", "."))
                filestream.WriteLine(tbN.Text.Replace(",", "."))
                filestream.WriteLine(tbMy.Text.Replace(",", "."))
                filestream.WriteLine(tbMz.Text.Replace(",", "."))
                filestream.WriteLine(tbB.Text.Replace(",", "."))
            Else
                filestream.WriteLine(tbNumericN.Text.Replace(",", "."))
                'Geraçao para Numerico
                'Tipo de integraçao
                If rbCholesky.Checked = True Then
                    ' Writes 1 or 2; if neither button is checked no line is written and every
                    ' later value moves up one position.
                    filestream.WriteLine(1)
                ElseIf rbStodola.Checked = True Then
                    filestream.WriteLine(2)
                End If
                'Tipo de Carregamentos

                'Deflexões

                If rbMD2SS.Checked = True Then filestream.WriteLine(1) _
                   Else If rbMD2CF.Checked = True Then filestream.WriteLine(2) _
                   Else If rbMD2CC.Checked = True Then filestream.WriteLine(3) _
                   Else If rbMD2CS.Checked = True Then filestream.WriteLine(4)

                'Deslocamento 
                If rbMD3SS.Checked = True Then filestream.WriteLine(1) _
                   Else If rbMD3CF.Checked = True Then filestream.WriteLine(2) _
                   Else If rbMD3CC.Checked = True Then filestream.WriteLine(3) _
                   Else If rbMD3CS.Checked = True Then filestream.WriteLine(4)

                'Rotação
                If rbMD4SS.Checked = True Then filestream.WriteLine(1) _
                   Else If rbMD4CF.Checked = True Then filestream.WriteLine(2) _
                   Else If rbMD4CC.Checked = True Then filestream.WriteLine(3) _
                   Else If rbMD4CS.Checked = True Then filestream.WriteLine(4)

                ' Like the three groups above, this group writes 1 to 4 for its SS, CF, CC or CS
                ' button, and writes nothing when none is checked.
                If rbLPMSS.Checked = True Then filestream.WriteLine(1) _
                   Else If rbLPMCF.Checked = True Then filestream.WriteLine(2) _
                   Else If rbLPMCC.Checked = True Then filestream.WriteLine(3) _
                   Else If rbLPMCS.Checked = True Then filestream.WriteLine(4)

                'Definir carregamentos(Por enquanto = 1)
                filestream.WriteLine(1) 'Tipo(1-Concentrado 2- Uniformemente distribuido 3- Variau)
                filestream.WriteLine(1) 'Qt de Vezes que esta no medio de carregamento

                'Carregamentos para Nx

                filestream.WriteLine(0)
                ' ToString follows the current culture, so the comma-to-dot swap keeps a dot in
                ' the file, e.g. 1,5 is written as 1.5.
                filestream.WriteLine(NumericN.ToString.Replace(",", "."))
                filestream.WriteLine(NumericNx.ToString.Replace(",", "."))

                'Carregamentos para My
                filestream.WriteLine(1)
                ' Together with the 1 written above, the My record is two end values, two fixed
                ' zeros, then NumericPy, NumericQy and NumericA; the Mz record below repeats this
                ' layout with its own values.
                filestream.WriteLine(NumericMy1.ToString.Replace(",", "."))
                filestream.WriteLine(NumericMy2.ToString.Replace(",", "."))
                filestream.WriteLine(0)
                filestream.WriteLine(0)
                filestream.WriteLine(NumericPy.ToString.Replace(",", "."))
                filestream.WriteLine(NumericQy.ToString.Replace(",", "."))
                filestream.WriteLine(NumericA.ToString.Replace(",", "."))

                'Carregamentos para Mz
                filestream.WriteLine(1)
                filestream.WriteLine(NumericMz1.ToString.Replace(",", "."))
                filestream.WriteLine(NumericMz2.ToString.Replace(",", "."))
                filestream.WriteLine(0)
                filestream.WriteLine(0)
                filestream.WriteLine(NumericPz.ToString.Replace(",", "."))
                filestream.WriteLine(NumericQz.ToString.Replace(",", "."))
                filestream.WriteLine(NumericAz.ToString.Replace(",", "."))

                ' A closing record, flag 1 followed by NumericB, ends the numeric block.
                filestream.WriteLine(1)
                filestream.WriteLine(NumericB.ToString.Replace(",", "."))
            End If
            filestream.Close()

        Catch ex As Exception
            ' Any write error propagates to the caller; Button60_Click calls this outside its Try,
            ' so such an error leaves that handler.
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Stops at LeLength when the lengths are invalid; otherwise writes the input, runs the solver
    ''' and fills the results tab, advancing the progress bar as each stage finishes.
    ''' </summary>
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        Dim PBar As New FormProgressBar()
        Dim resultado As Boolean

        resultado = LeLength()
        If resultado = True Then
            PBar.Show()
            GeraImp3()
            PBar.ProgressBar1.Value = 10

            ' The form-level Nsm is set here, but leGraf1 and leDiag read tbNsm.Text again into
            ' their own locals.
            Nsm = CInt(tbNsm.Text)
            Try
                ' A failed solver run stops here, so no earlier out3.txt is shown as its results.
                CallGbt(2)
                PBar.ProgressBar1.Value = 60
            Catch ex As Exception
                PBar.Close()
                MsgBox("Error, can't run GBT.exe", MsgBoxStyle.Critical)
                Exit Sub
            End Try
            TabControl1.SelectedIndex = 3
            IndLen = 0
            ' Results open on the first member length, index 0, which LeLength has just filled.
            LBLenSel.Text = CStr(Lengths(0))
            PBar.ProgressBar1.Value = 70
            'Vai ser 1 para iniciar
            GrafMode = 1
            LBMode.Text = CStr(1)
            ' Out3 must be filled before leGraf1 and leDiag split it; if reading fails LeOut3 only
            ' shows a message and the previous Out3 is used.
            LeOut3()
            PBar.ProgressBar1.Value = 80
            leGraf1()
            leDiag()
            PBar.ProgressBar1.Value = 90
            GeraGraf1(1)
            PBar.ProgressBar1.Value = 95
            GeraDiag(1)
            PBar.ProgressBar1.Value = 95
            GrafTP = 1
            DiagTP = 1
            ntList2 = ntList.Clone
            ' The GBT Modes dialog opens next time with this selection.
            FTModeSel2 = True
            CalcXL()

            LeOut4()
            actLabels()
            actString()
            PBar.ProgressBar1.Value = 100
            PBar.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checking CF clears NumericMy1 before the preview is redrawn; CheckedChanged also fires when
    ''' the button is unchecked, which only redraws.
    ''' </summary>
    Private Sub rbMD2CF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD2CF.CheckedChanged
        If rbMD2CF.Checked Then NumericMy1 = 0
        CallGeraGraph3()
    End Sub
    ''' <summary>
    ''' CC clears both My end values; the MD3 handlers below do the same for the Mz values.
    ''' </summary>
    Private Sub rbMD2CC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD2CC.CheckedChanged
        If rbMD2CC.Checked Then
            NumericMy1 = 0
            NumericMy2 = 0
        End If
        CallGeraGraph3()
    End Sub
    Private Sub rbMD2CS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD2CS.CheckedChanged
        If rbMD2CS.Checked Then NumericMy1 = 0
        CallGeraGraph3()
    End Sub
    Private Sub rbMD3CF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD3CF.CheckedChanged
        If rbMD3CF.Checked Then NumericMz1 = 0
        CallGeraGraph3()
    End Sub
    Private Sub rbMD3CC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD3CC.CheckedChanged
        If rbMD3CC.Checked Then
            NumericMz1 = 0
            NumericMz2 = 0
        End If
        CallGeraGraph3()

    End Sub
    Private Sub rbMD3CS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD3CS.CheckedChanged
        If rbMD3CS.Checked Then NumericMz1 = 0
        CallGeraGraph3()
    End Sub

    ''' <summary>
    ''' Writes input variant 2 with GeraImp4, runs the solver in mode 3, then shows the 2D output
    ''' form modally.
    ''' </summary>
    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        GeraImp4(2)
        CallGbt(3)
        Dim MyForm2D As New FormOut2D()
        MyForm2D.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same sequence with input variant 3, opening Form1 once the progress bar is closed.
    ''' </summary>
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        Dim PBar As New FormProgressBar
        PBar.Show()
        GeraImp4(3)
        PBar.ProgressBar1.Value = 25
        CallGbt(3)
        PBar.ProgressBar1.Value = 100
        PBar.Close()
        Dim MyForm1 As New Form1()
        MyForm1.ShowDialog()
    End Sub

    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        ' Copies only when a picture is present, so an empty box leaves the clipboard unchanged.
        If PictureBox2.Image IsNot Nothing Then Clipboard.SetDataObject(PictureBox2.Image)
    End Sub
    Private Sub cbAxis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAxis.CheckedChanged
        ' The image is regenerated only when LeDados reports success; the other display boxes
        ' below follow the same pattern.
        If LeDados() Then GeraImagem2()
    End Sub

    Private Sub cbNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNumbers.CheckedChanged
        If LeDados() Then GeraImagem2()
    End Sub

    Private Sub cbOrders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOrders.CheckedChanged
        If LeDados() Then GeraImagem2()
    End Sub
    Private Sub cbMat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMat.CheckedChanged
        If LeDados() Then GeraImagem2()
    End Sub
    Private Sub cbNodes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNodes.CheckedChanged
        ' The designer checks this box before the load creates the tables.
        If tbNodes Is Nothing Then Exit Sub
        If LeDados() Then GeraImagem2()
    End Sub
    Private Sub cbInodes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInodes.CheckedChanged
        If LeDados() Then GeraImagem2()
    End Sub


    Private Sub rbMD2SS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD2SS.CheckedChanged
        CallGeraGraph3()
    End Sub

    Private Sub rbMD3SS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMD3SS.CheckedChanged
        CallGeraGraph3()
    End Sub

    Private Sub rbLPMSS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLPMSS.CheckedChanged
        CallGeraGraph3()
    End Sub

    Private Sub rbLPMCF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLPMCF.CheckedChanged
        CallGeraGraph3()
    End Sub

    Private Sub rbLPMCC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLPMCC.CheckedChanged
        CallGeraGraph3()
    End Sub
    Private Sub rbLPMCS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLPMCS.CheckedChanged
        CallGeraGraph3()
    End Sub

    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        If PictureBox3.Image IsNot Nothing Then Clipboard.SetDataObject(PictureBox3.Image)
    End Sub

    ''' <summary>
    ''' The piece before the first carriage return is parsed as dof; later pieces go to Out3,
    ''' skipping blank ones and the final piece. For "12\r\na#b\r\n" the split gives "12", "\na#b",
    ''' "\n", so Out3 holds one line and dof is 12.
    ''' </summary>
    Sub LeOut3()
        Dim c As Char() = {vbCr}
        Dim stTemp As String() 'VETOR EM QUE O ARQUIVO DE SAÍDA SERÁ DIVIDIDO

        Try
            Dim filestream As StreamReader = File.OpenText(System.IO.Directory.GetCurrentDirectory & FileOut3)
            Dim stFile As String = filestream.ReadToEnd

            filestream.Close()
            stTemp = stFile.Split(c)
            Dim ArrTemp As New ArrayList
            Dim i As Short
            For i = 1 To stTemp.Length - 2 Step 1
                If Not Trim(stTemp(i)) = "" Then ArrTemp.Add(stTemp(i))
            Next
            ' An output with no data lines leaves Out3 as an empty array.
            ReDim Out3(ArrTemp.Count - 1)
            For i = 0 To ArrTemp.Count - 1 Step 1
                Out3(i) = ArrTemp(i)
            Next
            ' dof is parsed after Out3 is replaced, so a bad first line still leaves the new Out3
            ' in place.
            dof = CInt(stTemp(0))


        Catch ex As Exception
            MsgBox("Error, can't read output files", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Cuts Out3 into consecutive blocks of NumPoints lines, each a curve with x from field 0 and y
    ''' from field 1; 30 lines with Nsm 3 give three curves of 10 points.
    ''' </summary>
    Sub leGraf1()
        Dim c As Char() = {"#"}

        Dim Graf1Temp As New ArrayList
        Graf1 = New ArrayList
        Dim Graf2D(,) As Double 'Coordenadas para plotar a curva
        Dim stTemp As String()

        Dim i, j As Short
        Dim NumPoints As Short
        Dim Nsm As Short

        Nsm = tbNsm.Text
        ' The quotient rounds to the nearest Short: 29 lines with Nsm 3 give NumPoints 10, so only
        ' two full curves are stored and the last 9 lines are left out.
        NumPoints = CType(Out3.Length / Nsm, Short)
        ReDim Graf2D(NumPoints - 1, 2)

        j = 0
        For i = 0 To Out3.Length - 1
            stTemp = TTrim(Out3(i), "#").Split(c)
            Graf2D(j, 0) = CType(stTemp(0), Double)
            Graf2D(j, 1) = CType(stTemp(1), Double)
            j += 1
            If j = NumPoints Then
                j = 0
                ' Graf2D is reused for every block, so a clone is stored; a partial last block is
                ' never added.
                Graf1Temp.Add(Graf2D.Clone)
            End If
        Next

        GrafLST = New ArrayList
        GrafLST = CType(Graf1Temp.Clone, ArrayList)
        ' CalcBallPos runs after GrafLST holds every curve.
        CalcBallPos()
        ' Graf1 gets every curve when CBMPlots is checked, otherwise only the first GrafMode
        ' curves.
        If CBMPlots.Checked Then
            Graf1 = CType(Graf1Temp.Clone, ArrayList)
        Else
            For i = 0 To GrafMode - 1
                Graf1.Add(Graf1Temp.Item(i))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Builds one diagram for each f from 1 to NTC, using only the block of lines for mode
    ''' GrafMode; fields 2f and 2f+1 give x and y, after the two fields leGraf1 reads.
    ''' </summary>
    Sub leDiag()
        Dim c As Char() = {"#"}

        Dim Diag1Temp As New ArrayList
        Dim Graf2D(,) As Double 'Coordenadas para plotar a curva
        Dim stTemp As String()
        Dim mM, f, Nsm, q, indexinicial, npontos, indexfinal As Short


        DiagLST = New ArrayList
        Nsm = tbNsm.Text

        mM = CType(Out3.Length / Nsm, Short)

        indexfinal = mM * GrafMode
        indexinicial = indexfinal - mM
        indexfinal = indexfinal - 1

        ReDim Graf2D(mM - 1, 2)

        q = 0
        f = 0
        For f = 1 To NTC
            For npontos = indexinicial To indexfinal
                stTemp = TTrim(Out3(npontos), "#").Split(c)
                ' Echoes each y value to the console.
                System.Console.WriteLine(CType(stTemp(2 * f + 1), Double))
                Graf2D(q, 0) = CType(stTemp(2 * f), Double)
                Graf2D(q, 1) = CType(stTemp(2 * f + 1), Double)

                q += 1
            Next
            ' The array is reused for each f, so a clone is stored; with NTC 0, DiagLST ends
            ' empty.
            Diag1Temp.Add(Graf2D.Clone)
            q = 0
        Next
        DiagLST = CType(Diag1Temp.Clone, ArrayList)

    End Sub

    ''' <summary>
    ''' Parses tbLength as '#'-separated member lengths into Lengths and NLen, returning False with
    ''' a message when fewer than two are given or any entry is not a number.
    ''' </summary>
    Public Function LeLength() As Boolean

        Dim i As Short

        Dim c As Char() = {"#"}
        Dim stTemp As String()
        ' Dots become the culture's decimal mark before conversion, so a dot is read as the decimal
        ' separator. GeraImp3 turns commas back into dots for the solver.
        stTemp = TTrim(tbLength.Text.Replace(".", DecimalMark()), "#").Split(c)
        ' Empty text still splits into one empty entry, so it fails the count check and then the
        ' number check, showing both messages.
        NLen = stTemp.Length
        If NLen >= 2 Then
            LeLength = True

        Else
            LeLength = False
            MsgBox("Insert at least two member lengths.", MsgBoxStyle.Information)
            tbLength.Focus()
        End If
        ' Lengths is rebuilt even when validation fails, so earlier lengths are discarded.
        ReDim Lengths(stTemp.Length - 1)
        Try
            For i = 0 To stTemp.Length - 1
                ' Conversion uses the current culture, whose decimal mark the dot was replaced
                ' with above.
                Lengths(i) = CType(stTemp(i), Double)
            Next i
        Catch ex As Exception
            ' Entries parsed before the failing one stay stored in Lengths.
            LeLength = False
            MsgBox("All lengths must be a real number", MsgBoxStyle.Exclamation)
            tbLength.Focus()
        End Try
    End Function

End Class
