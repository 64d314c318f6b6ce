''' <summary>
''' Shared file paths, fixed figure tables and text-to-number helpers used by the forms. The calc
''' paths name the input and output text files in the calc folder, and each help path names one help
''' text, all relative to the working folder. DecimalMark and TTrim turn '.'-decimal text into the
''' current culture's form for CDbl, while showHelp reads a help file into helpTexto and helpTitulo
''' and then opens FormHelp modally.
''' </summary>
Module Module1
    '------------------VARIABLES-----------------------
    Public FileOut1a As String = "\calc\out1.txt"
    Public FileOut2 As String = "\calc\Out2.txt"

    '----------------INPUT FILES NAMES-----------------
    Public Const ImpFile4 = "\calc\inp4.txt"
    Public Const ImpFile3 = "\calc\inp3.txt"
    Public Const ImpFile2 = "\calc\inp2.txt"
    Public Const ImpFile1 = "\calc\inp1.txt"
    Public Const FigsFile = "\calc\figs.txt"

    '----------------OUTPUT FILES NAMES-----------------
    Public Const FileOut3 = "\calc\out3.txt"
    Public Const FileOut4 = "\calc\out4.txt"
    Public Const FileOut5 = "\calc\out5.txt"
    Public Const FileOut6 = "\calc\out6.txt"

    '---------------HELP FILES NAMES--------------------
    Public Const FileAbout = "\help\About.txt"
    Public Const FileHelp1 = "\help\1.txt"
    Public Const FileHelp2 = "\help\2.txt"
    Public Const FileHelp3 = "\help\3.txt"
    Public Const FileHelp4 = "\help\4.txt"
    Public Const FileHelp21 = "\help\21.txt"
    Public Const FileHelp22 = "\help\22.txt"
    Public Const FileHelp23 = "\help\23.txt"
    Public Const FileHelp31 = "\help\31.txt"
    Public Const FileHelp32 = "\help\32.txt"
    Public Const FileHelp33 = "\help\33.txt"
    Public Const FileHelp34 = "\help\34.txt"
    Public Const FileHelp35 = "\help\35.txt"
    Public Const FileHelp36 = "\help\36.txt"
    Public Const FileHelp37 = "\help\37.txt"
    Public Const FileHelp38 = "\help\38.txt"
    Public Const FileHelp39 = "\help\39.txt"
    Public Const FileHelp310 = "\help\310.txt"
    Public Const FileHelp311 = "\help\311.txt"
    Public Const FileHelp312 = "\help\312.txt"
    Public Const FileHelp313 = "\help\313.txt"
    Public Const FileHelp314 = "\help\314.txt"
    Public Const FileHelp315 = "\help\315.txt"
    Public Const FileHelp41 = "\help\41.txt"
    Public Const FileHelp42 = "\help\42.txt"
    Public Const FileHelp43 = "\help\43.txt"
    Public Const FileHelp44 = "\help\44.txt"
    Public Const FileHelp45 = "\help\45.txt"

    Public FigsInf(,) As Short = New Short(11, 1) {{1, 1}, {14, 2}, {12, 2}, {15, 2}, {34, 2}, {3, 3}, {19, 3}, {9, 3}, {9, 3}, {31, 3}, {3, 3}, {9, 3}}

    Public FigCor() As Double = New Double() {1, 1, 2, 2, 2, 2, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3}
    Public Fig2(,) As Double = New Double(27, 2) {{-0.4, -0.6, 2}, {0, 0, 2}, {0, 0, 2}, {0.4, -0.6, 2}, {-0.5, -0.6, 2}, {0.5, -0.6, 2}, {-0.6, -0.8, 1}, {-0.5, -0.6, 1}, {-0.5, -0.8, 1}, {-0.4, -0.6, 1}, {-0.4, -0.8, 1}, {-0.3, -0.6, 1}, {-0.3, -0.8, 1}, {-0.2, -0.6, 1}, {-0.2, -0.8, 1}, {-0.1, -0.6, 1}, {-0.1, -0.8, 1}, {0, -0.6, 1}, {0, -0.8, 1}, {0.1, -0.6, 1}, {0.1, -0.8, 1}, {0.2, -0.6, 1}, {0.2, -0.8, 1}, {0.3, -0.6, 1}, {0.3, -0.8, 1}, {0.4, -0.6, 1}, {0.4, -0.8, 1}, {0.5, -0.6, 1}}
    '-------------------FUNCTIONS------------------------------
    '- Function DecimalMark, purpose: the decimal mark of the current culture, which CDbl reads
    Function DecimalMark() As String
        ' CDbl and CType read numbers in the current culture, so callers replace '.' with this
        ' mark first: where the mark is ',', "1.5" becomes "1,5" and reads as 1.5.
        Return Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
    End Function
    '- Function TTrim, purpose: replace '.' with DecimalMark and each run of ' ' with 'sep'
    Function TTrim(ByVal str As String, ByVal sep As Char) As String
        Dim flg As Boolean
        Dim i As Short
        Dim str1 As String = ""
        ' Trimming first keeps a trailing run of spaces from adding a separator at the end;
        ' leading spaces add none anyway, because flg starts False.
        str = str.Trim()
        str = str.Replace(".", DecimalMark())
        For i = 0 To str.Length() - 1
            If str(i) <> " "c Then
                str1 = str1 + str(i)
                flg = True
            Else
                ' flg is True only right after a non-space character, so a run of any length gives
                ' one sep: with sep ';' and a ',' mark, "1.5   2" becomes "1,5;2".
                If flg Then
                    str1 = str1 + sep
                    flg = False
                End If
            End If
        Next
        Return str1
    End Function

    Public helpTexto, helpTitulo As String
    Public Sub showHelp(ByVal fileName As String, ByVal titulo As String)
        Dim str As [String]
        Dim FormHelp As New FormHelp
        Dim i As Short
        Dim sr As System.IO.StreamReader
        Try
            ' Each help path begins with a backslash and is appended to the current directory, so
            ' the help folder must sit under the working folder.
            sr = System.IO.File.OpenText(System.IO.Directory.GetCurrentDirectory() & fileName)
            str = sr.ReadToEnd

            ' The reader is closed before the modal dialog opens, so the file is not held while
            ' the help is shown.
            sr.Close()
            helpTexto = str
            helpTitulo = titulo
            FormHelp.ShowDialog()

        Catch ex As Exception
            ' Any failure to open or read the file ends here, and the help window is not shown.
            MsgBox("Error, can't read help files", MsgBoxStyle.Critical)
        End Try
    End Sub
End Module
