' Reads the analysis results into the shared Out4 table, turns the selected row into the result
' labels, and handles the 3D-view option and the help buttons. LeOut4 must run before actLabels or
' actString. Both index Out4 by the row (GrafMode - 1) * NLen + IndLen, so the results file must
' list its rows mode by mode, with NLen lengths per mode. actLabels ends by calling actString, so
' one call refreshes every result label. Form1 reads the Opt3D value set here when it loads.
Imports System.IO

Partial Public Class Form0


    ''' <summary>
    ''' CheckedChanged fires for the button being checked and for the one being cleared, so each
    ''' handler acts only on the checked side. This one makes Form1 open with the surface view.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            Opt3D = True
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            Opt3D = False
        End If
    End Sub

    Public Sub LeOut4()
        Dim File1 As StreamReader
        Dim strA, strB() As String
        Dim i As Int16
        Dim strC() As String
        Dim GrafD As Int16
        Dim strMark1() As Char = {Chr(13)}
        Dim outChar() As Char = {"#"c}
        File1 = File.OpenText(Directory.GetCurrentDirectory & FileOut4)
        strA = File1.ReadToEnd
        File1.Close()

        ' The whole file is split on carriage returns only, and each of the first Nsm * NLen
        ' pieces is read as one row of '#'-separated fields.
        strB = strA.Split(strMark1)
        ' VB array bounds are inclusive, so this gives rows 0 to Nsm * NLen and columns 0 to 8.
        ' The loop fills rows 0 to GrafD - 1 and columns 0 to 7.
        ReDim Out4(Nsm * NLen, 8)
        ' GrafD is an Int16, so a product above 32767 raises an overflow here.
        GrafD = NLen * Nsm
        For i = 0 To GrafD - 1
            ' Every field passes through CDbl, so a non-numeric field or a row with fewer than
            ' eight fields stops the read with an exception.
            strC = TTrim(strB(i), "#"c).Split(outChar)
            ' Columns 0 and 4 to 7 hold the values shown after '=' in the labels. Replacing ','
            ' with '.' keeps them dotted when the culture's decimal separator is a comma.
            Out4(i, 0) = CDbl(strC(0)).ToString.Replace(",", ".")
            Out4(i, 1) = CStr(CDbl(strC(1)))
            Out4(i, 2) = CStr(CDbl(strC(2)))
            Out4(i, 3) = CStr(CDbl(strC(3)))
            Out4(i, 4) = CDbl(strC(4)).ToString.Replace(",", ".")
            Out4(i, 5) = CDbl(strC(5)).ToString.Replace(",", ".")
            Out4(i, 6) = CDbl(strC(6)).ToString.Replace(",", ".")
            Out4(i, 7) = CDbl(strC(7)).ToString.Replace(",", ".")
        Next

    End Sub

    Public Sub actLabels()
        Dim ind As Int16
        ' Example: with NLen = 10, GrafMode = 2 and IndLen = 3, the row is 13, which is the fourth
        ' length of the second mode. GrafMode counts from 1 and IndLen from 0.
        ind = (GrafMode - 1) * NLen + IndLen
        ' Each P label pairs the text in columns 1 to 3 with the value in columns 4 to 6 of the
        ' same row.
        lbP1.Text = "P" & Out4(ind, 1) & " = " & Out4(ind, 4)
        lbP2.Text = "P" & Out4(ind, 2) & " = " & Out4(ind, 5)
        lbP3.Text = "P" & Out4(ind, 3) & " = " & Out4(ind, 6)
        lbOth.Text = "Oth = " & Out4(ind, 7)
        actString()
    End Sub

    ''' <summary>
    ''' Each help button passes one help file and a window title to showHelp. The buttons differ
    ''' only in those two arguments.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        showHelp(FileHelp1, "Help: Material Model")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        showHelp(FileHelp2, "Help: Natural Nodes")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        showHelp(FileHelp3, "Help: Section Walls")
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        showHelp(FileHelp4, "Help: Section Plot Controls")
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        showHelp(FileHelp21, "Help: Cross-Section Geometrical Properties")
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        showHelp(FileHelp22, "Help: GBT Matrices")
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        showHelp(FileHelp23, "Help: GBT Modes Display and Selection Tools")
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        showHelp(FileHelp31, "Help – Analytical or Numerical")
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        showHelp(FileHelp32, "Help: Analytical: Loading")
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        showHelp(FileHelp33, "Help: Analytical: Number of Halfwaves")
    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        showHelp(FileHelp34, "Help: Analytical: Number of Intervals")
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        showHelp(FileHelp35, "Help: Numerical: Number of Finite Elelments")
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        showHelp(FileHelp36, "Help: Numerical: Eigensystem Solver")
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        showHelp(FileHelp37, "Help - Numerical: Modal Boundary Conditions")
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        showHelp(FileHelp312, "Help – Number of Eigenmodes")
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        showHelp(FileHelp313, "Help – Lengths")
    End Sub

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        showHelp(FileHelp41, "Help – Case Selection: Length")
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        showHelp(FileHelp42, "Help – Case Selection: Mode")
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        showHelp(FileHelp43, "Help – Deformed Configuration")
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        showHelp(FileHelp45, "Help – Plot Options")
    End Sub

    Public Sub actString()
        Dim stAnaNum, stAnaNum2, stBuckVib, stBuckVib2 As String
        Dim ind As Int16

        ' This uses the same row formula as actLabels, so the headline value matches the P labels
        ' on screen.
        ind = (GrafMode - 1) * NLen + IndLen

        ' The analysis-type button changes only the wording. Column 0 of the row is shown in both
        ' cases, labelled lb for buckling and w for vibration.
        If rbStabAna.Checked = True Then
            stAnaNum = "buckling"
            stBuckVib2 = "Buckling load"
            stBuckVib = "lb = "
        Else
            stAnaNum = "vibration"
            stBuckVib2 = "Vibration analysis"
            stBuckVib = "w = "
        End If
        ' IndLen indexes Lengths directly, so the length in the heading belongs to the row being
        ' shown.
        stAnaNum2 = "Results of " & stAnaNum & " analysis of member with L = " & CStr(Lengths(IndLen)) & " (Mode " & CStr(GrafMode) & "):"
        lbString1.Text = stAnaNum2
        lbString2.Text = stBuckVib2 & ": " & stBuckVib & Out4(ind, 0)
    End Sub

End Class
