' Shows the results as a 3D VRML scene in the AxCortona1 viewer, building wireframe and surface
' scenes on demand by running an external clisp process. fNet and fSurface build their scene
' through makeScene only when its cached URL is empty. They then load it and record the shown file
' in fName1, which the Save menu copies. Form1_Load clears both caches and picks the first view
' from Form0.Opt3D.
Imports System.IO

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private fWireframe As String
    Private fReal As String
    Private fRealB As Boolean
    Private fWireframeB As Boolean
    Private fName1 As String


    Private Sub fNet()
        If fWireframe = "" Then
            makeScene("wireframe", "vrml", fWireframe)
        End If

        AxCortona1.Visible = True
        AxCortona1.Scene = fWireframe
        fName1 = fWireframe.Replace("file://", "")
    End Sub

    ''' <summary>
    ''' Returns a path relative to the render folder that makeScene makes current; for example,
    ''' 'real' gives 'VRML/real.wrl'.
    ''' </summary>
    Public Function daFileName(ByVal fName As String) As String
        Dim t As Date = Date.Now
        Dim fName1 As String = "VRML/" & fName & ".wrl"

        Return fName1
    End Function

    Private Sub fSurface()
        If fReal = "" Then
            makeScene("real", "vrml-mfechada", fReal)
        End If

        AxCortona1.Visible = True
        AxCortona1.Scene = fReal
        fName1 = fReal.Replace("file://", "")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fWireframe = ""
        fReal = ""

        fWireframeB = False
        fRealB = False

        If Form0.Opt3D = True Then
            fSurface()
        Else
            MNSurface.Checked = False
            MNNet.Checked = True
            fNet()
        End If

    End Sub

    Public Sub makeScene(ByVal fName As String, ByVal lispFuncName As String, ByRef fOutput As String)
        Dim a As String

        Dim f As String = Directory.GetCurrentDirectory()
        Dim arquivo As String = f & FileOut6

        ' Forward slashes keep backslashes out of the quoted Lisp string below, where backslash is
        ' the escape character.
        arquivo = arquivo.Replace("\", "/")

        ' The relative output name and the clisp working directory both resolve inside render. The
        ' Finally block restores the original folder.
        Directory.SetCurrentDirectory(f & "\render")

        Dim sFile As String
        sFile = daFileName(fName)

        Try
            ' Removes the previous scene first and ignores any error from the delete.
            File.Delete(Directory.GetCurrentDirectory() & "/" & sFile)
        Catch ex As Exception

        End Try


        ' For the wireframe view this yields: -i ParserVRML.fas -x "(vrml \"<input>\"
        ' \"VRML/wireframe.wrl\")". The backslash-quote pairs keep the inner quotes inside the
        ' single quoted argument.
        a = "-i ParserVRML.fas" & " -x ""(" & lispFuncName & " \" & """" & arquivo & "\" & """" & " \" & """" & sFile & "\" & """" & ")" & """"

        Dim myProcess As New Process()

        myProcess.StartInfo.FileName = "clisp.exe"
        myProcess.StartInfo.Arguments = a
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.StartInfo.CreateNoWindow = True 'Foca não
        Try
            myProcess.Start()

            ' Waiting blocks the form until clisp exits, so the scene file is complete before it
            ' is loaded. If Start throws, fOutput stays empty and the next view request tries
            ' again.
            myProcess.WaitForExit()

            fOutput = "file://" & Directory.GetCurrentDirectory().ToString() & "/" & sFile

            ' The scene just built; fNet and fSurface then set it to the scene shown, which Save
            ' copies.
            fName1 = Directory.GetCurrentDirectory().ToString() & "/" & sFile
        Finally
            myProcess.Dispose()
            Directory.SetCurrentDirectory(f)
        End Try

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub

    Private Sub MNNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNNet.Click
        MNNet.Checked = True
        MNSurface.Checked = False
        fNet()
    End Sub

    Private Sub MNSurface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNSurface.Click
        MNNet.Checked = False
        MNSurface.Checked = True
        fSurface()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim arquivo As String
        Dim t As Date

        arquivo = "GBT3D"


        SaveFileDialog1.Filter = "VRML files (*.wrl)|*.wrl"
        SaveFileDialog1.FileName = arquivo
        SaveFileDialog1.DefaultExt = "*.wrl"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try

                ' File.Copy without overwrite fails when the target exists. That error and any
                ' other only show the message.
                File.Copy(fName1, SaveFileDialog1.FileName & SaveFileDialog1.Title)

            Catch ex As Exception
                MsgBox("Can't copy file!", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
            End Try


        End If

    End Sub

    Private Sub AxCortona1_OnMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxCortona1.OnMouseEnter

    End Sub
End Class
