' Sets up and edits the cross-section model behind this form as three DataTables of nodes, walls
' and materials, each bound to its own DataGrid through a table style keyed to the table name. On
' load the tables are built and a lipped channel is preloaded, and GeraImagem2 draws it only if
' LeDados accepts the data. Each template button opens a dialog and turns its dimensions into node
' coordinates and wall rows through tbNodesAddRow and tbWallsAddRow, replacing whatever the tables
' held. Decimal values are kept as text with a dot as decimal mark. GeraImp1 writes them unchanged
' to the input file that Button16 passes on to CallGbt and LoadSheet2.
Imports System.IO

Partial Public Class Form0

    ''' <summary>
    ''' Column positions used as the second index of Linhas, as in CriaTickLst. They match the
    ''' column order initWalls gives tbWalls, from Wall at 0 to Tick at 6, so reordering those
    ''' columns means changing these values too.
    ''' </summary>
    Const Wall As Integer = 0
    Public Const NodeI As Integer = 1
    Public Const NodeJ As Integer = 2
    Const Order As Integer = 3
    Const Mat As Integer = 4
    Const Inodes As Integer = 5
    Public Const Tick As Integer = 6

    ''' <summary>
    ''' Fills the three tables with a default section: one material, six nodes and five walls.
    ''' Coordinates and properties are given as text with a dot decimal.
    ''' </summary>
    Sub seccaoC()
        ' Pré-carrega os dados da secção C
        tbMat.Clear()
        ' Gxs 8076.92 equals Exx / (2 * (1 + Uxs)) = 21000 / 2.6, the same formula Button10
        ' applies. The ro column is left unset, so it takes its default.
        Dim drMat As DataRow = tbMat.NewRow
        drMat("Mat") = 1
        drMat("Exx") = 21000
        drMat("Ess") = 21000
        drMat("Uxs") = "0.3"
        drMat("Usx") = "0.3"
        drMat("Gxs") = "8076.92"

        tbMat.Rows.Add(drMat) ' insere o novo registro 

        tbNodes.Clear()
        ' Insere registro de nós
        Dim drNode As DataRow = tbNodes.NewRow
        drNode("Node") = 1
        drNode("X") = 9
        drNode("Y") = "11.2"
        tbNodes.Rows.Add(drNode) ' insere o novo registro 

        drNode = tbNodes.NewRow
        drNode("Node") = 2
        drNode("X") = 9
        drNode("Y") = 12
        tbNodes.Rows.Add(drNode) ' insere o novo registro 

        drNode = tbNodes.NewRow
        drNode("Node") = 3
        drNode("X") = 0
        drNode("Y") = 12
        tbNodes.Rows.Add(drNode) ' insere o novo registro 

        drNode = tbNodes.NewRow
        drNode("Node") = 4
        drNode("X") = 0
        drNode("Y") = 0
        tbNodes.Rows.Add(drNode) ' insere o novo registro 

        drNode = tbNodes.NewRow
        drNode("Node") = 5
        drNode("X") = 9
        drNode("Y") = 0
        tbNodes.Rows.Add(drNode) ' insere o novo registro 

        drNode = tbNodes.NewRow
        drNode("Node") = 6
        drNode("X") = 9
        drNode("Y") = "0.8"
        tbNodes.Rows.Add(drNode) ' insere o novo registro 

        tbWalls.Clear()
        ' Insere registro de paredes
        Dim drWall As DataRow = tbWalls.NewRow
        drWall("Wall") = 1
        drWall("NodeI") = 1
        drWall("NodeJ") = 2
        drWall("Order") = 0
        drWall("Mat") = 1
        drWall("Inode") = 0
        drWall("Tick") = "0.1"
        tbWalls.Rows.Add(drWall) ' insere o novo registro 

        drWall = tbWalls.NewRow
        drWall("Wall") = 2
        drWall("NodeI") = 2
        drWall("NodeJ") = 3
        drWall("Order") = 0
        drWall("Mat") = 1
        drWall("Inode") = 3
        drWall("Tick") = "0.1"
        tbWalls.Rows.Add(drWall) ' insere o novo registro 


        drWall = tbWalls.NewRow
        drWall("Wall") = 3
        drWall("NodeI") = 3
        drWall("NodeJ") = 4
        drWall("Order") = 0
        drWall("Mat") = 1
        drWall("Inode") = 4
        drWall("Tick") = "0.1"
        tbWalls.Rows.Add(drWall) ' insere o novo registro 


        drWall = tbWalls.NewRow
        drWall("Wall") = 4
        drWall("NodeI") = 4
        drWall("NodeJ") = 5
        drWall("Order") = 0
        drWall("Mat") = 1
        drWall("Inode") = 3
        drWall("Tick") = "0.1"
        tbWalls.Rows.Add(drWall) ' insere o novo registro 

        drWall = tbWalls.NewRow
        drWall("Wall") = 5
        drWall("NodeI") = 5
        drWall("NodeJ") = 6
        drWall("Order") = 0
        drWall("Mat") = 1
        drWall("Inode") = 0
        drWall("Tick") = "0.1"
        tbWalls.Rows.Add(drWall) ' insere o novo registro 

    End Sub
    ''' <summary>
    ''' Order matters here. Each table must exist before its style binds it to a grid, and seccaoC
    ''' fills the tables that the init calls have just created. GeraImagem2 runs only when LeDados
    ''' returns True.
    ''' </summary>
    Private Sub Form0_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        initNodes()
        initNodesStyle()
        initWalls()
        initWallsStyle()
        initMat()
        initMatStyle()

        ' The template dialogs are created once here, and the button handlers reuse them through
        ' ShowDialog.
        FrmCU = New FormTempCU
        FrmRack = New FormTempRack
        FrmZ = New FormTempZ
        FrmIT = New FormTempIT
        FrmAngle = New FormTempAngle
        FrmRectAngle = New FormTempRetangular
        FrmModelSec = New FormModeSelec2
        frmLenLog = New FormLenLog
        frmLenSingle = New FormLenSingle
        frmNumericN = New FormNumericN
        frmNumericMy = New FormNumericMy
        frmNumericMz = New FormNumericMz
        frmNumericB = New FormNumericB
        FrmModeSelec2 = New FormModeSelec2

        seccaoC()
        If LeDados() Then GeraImagem2()

    End Sub
    ''' <summary>
    ''' X and Y are String columns, so GeraImp1 writes out exactly the dot-decimal text that
    ''' tbNodesAddRow stored. The numeric default 0 is held as the string "0".
    ''' </summary>
    Sub initNodes()
        'cria uma nova tabela de dados
        tbNodes = New DataTable
        ' dá um nome à tabela
        tbNodes.TableName = "tbNodes"
        ' cria uma nova coluna Node
        Dim column As New DataColumn("Node")
        ' configura o tipo de dado da coluna
        column.DataType = Type.GetType("System.Int16")
        ' adiciona a coluna à tabela de dados
        column.ReadOnly = True
        ' Node is read-only, so an existing row's number cannot be changed through the grid.
        tbNodes.Columns.Add(column)

        column = New DataColumn("X")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbNodes.Columns.Add(column)

        column = New DataColumn("Y")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbNodes.Columns.Add(column)

    End Sub
    ''' <summary>
    ''' The style applies only while its MappingName equals the table's TableName "tbNodes". Because
    ''' it matches by name, it also fits the new table that Button5 builds.
    ''' </summary>
    Sub initNodesStyle()
        Dim TableStyle1 As New DataGridTableStyle
        Dim col0Style, col1Style, col2Style As DataGridTextBoxColumn

        col0Style = New DataGridTextBoxColumn
        col1Style = New DataGridTextBoxColumn
        col2Style = New DataGridTextBoxColumn

        TableStyle1.MappingName = "tbNodes"

        col0Style.MappingName = "Node"
        col0Style.HeaderText = "# Node"
        col0Style.Width = 50

        col1Style.MappingName = "X"
        col1Style.HeaderText = "X"
        col1Style.Alignment = HorizontalAlignment.Center
        col1Style.Width = 70

        col2Style.MappingName = "Y"
        col2Style.HeaderText = "Y"
        col2Style.Alignment = HorizontalAlignment.Center
        col2Style.Width = 70

        TableStyle1.GridColumnStyles.Add(col0Style)
        TableStyle1.GridColumnStyles.Add(col1Style)
        TableStyle1.GridColumnStyles.Add(col2Style)

        DataGrid1.TableStyles.Add(TableStyle1)

        ' Binding comes last so the grid shows the table initNodes just made. Any later
        ' replacement of tbNodes needs this assignment again.
        DataGrid1.DataSource = tbNodes
    End Sub
    ''' <summary>
    ''' Unlike Node and Wall, the Mat number is editable. All properties are text, and ro falls back
    ''' to "7.8E-08" when a row leaves it unset.
    ''' </summary>
    Sub initMat()

        'cria uma nova tabela de dados
        tbMat = New DataTable
        ' dá um nome à tabela
        tbMat.TableName = "tbMat"
        ' cria uma nova coluna Mat
        Dim column As New DataColumn("Mat")
        ' configura o tipo de dado da coluna
        column.DataType = Type.GetType("System.Int16")
        ' adiciona a coluna à tabela de dados
        tbMat.Columns.Add(column)

        column = New DataColumn("Exx")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbMat.Columns.Add(column)

        column = New DataColumn("Ess")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbMat.Columns.Add(column)

        column = New DataColumn("Uxs")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbMat.Columns.Add(column)

        column = New DataColumn("Usx")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbMat.Columns.Add(column)

        column = New DataColumn("Gxs")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbMat.Columns.Add(column)

        column = New DataColumn("ro")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = "7.8E-08"
        ' adiciona a coluna à tabela de dados
        tbMat.Columns.Add(column)

    End Sub

    Sub initMatStyle()
        Dim TableStyle1 As New DataGridTableStyle
        Dim col0Style, col1Style, col2Style, col3Style, col4Style, col5Style, col6Style As DataGridTextBoxColumn

        col0Style = New DataGridTextBoxColumn
        col1Style = New DataGridTextBoxColumn
        col2Style = New DataGridTextBoxColumn
        col3Style = New DataGridTextBoxColumn
        col4Style = New DataGridTextBoxColumn
        col5Style = New DataGridTextBoxColumn
        col6Style = New DataGridTextBoxColumn

        TableStyle1.MappingName = "tbMat"

        col0Style.MappingName = "Mat"
        col0Style.HeaderText = "# Mat"
        col0Style.Width = 40

        col1Style.MappingName = "Exx"
        col1Style.HeaderText = "Exx"
        col1Style.Alignment = HorizontalAlignment.Center
        col1Style.Width = 45

        col2Style.MappingName = "Ess"
        col2Style.HeaderText = "Ess"
        col2Style.Alignment = HorizontalAlignment.Center
        col2Style.Width = 45

        col3Style.MappingName = "Uxs"
        col3Style.HeaderText = "Uxs"
        col3Style.Alignment = HorizontalAlignment.Center
        col3Style.Width = 45

        col4Style.MappingName = "Usx"
        col4Style.HeaderText = "Usx"
        col4Style.Alignment = HorizontalAlignment.Center
        col4Style.Width = 45

        col5Style.MappingName = "Gxs"
        col5Style.HeaderText = "Gxs"
        col5Style.Alignment = HorizontalAlignment.Center
        col5Style.Width = 50

        col6Style.MappingName = "ro"
        col6Style.HeaderText = "ro"
        col6Style.Alignment = HorizontalAlignment.Center
        col6Style.Width = 50

        TableStyle1.GridColumnStyles.Add(col0Style)
        TableStyle1.GridColumnStyles.Add(col1Style)
        TableStyle1.GridColumnStyles.Add(col2Style)
        TableStyle1.GridColumnStyles.Add(col3Style)
        TableStyle1.GridColumnStyles.Add(col4Style)
        TableStyle1.GridColumnStyles.Add(col5Style)
        TableStyle1.GridColumnStyles.Add(col6Style)

        DataGrid3.TableStyles.Add(TableStyle1)

        DataGrid3.DataSource = tbMat
    End Sub
    ''' <summary>
    ''' NodeI, NodeJ, Order, Mat and Inode are Int16 columns, so text such as "1" from tbWallsAddRow
    ''' is converted on assignment. Tick stays as dot-decimal text.
    ''' </summary>
    Sub initWalls()
        'cria uma nova tabela de dados
        tbWalls = New DataTable
        ' dá um nome à tabela
        tbWalls.TableName = "tbWalls"
        ' cria uma nova coluna Wall
        Dim column As New DataColumn("Wall")
        ' configura o tipo de dado da coluna
        column.DataType = Type.GetType("System.Int16")
        ' adiciona a coluna à tabela de dados
        column.ReadOnly = True
        tbWalls.Columns.Add(column)

        column = New DataColumn("NodeI")
        column.DataType = Type.GetType("System.Int16")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbWalls.Columns.Add(column)

        column = New DataColumn("NodeJ")
        column.DataType = Type.GetType("System.Int16")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbWalls.Columns.Add(column)

        column = New DataColumn("Order")
        column.DataType = Type.GetType("System.Int16")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbWalls.Columns.Add(column)

        column = New DataColumn("Mat")
        column.DataType = Type.GetType("System.Int16")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbWalls.Columns.Add(column)

        column = New DataColumn("Inode")
        column.DataType = Type.GetType("System.Int16")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbWalls.Columns.Add(column)

        column = New DataColumn("Tick")
        column.DataType = Type.GetType("System.String")
        ' configura o valor de coluna padrão.
        column.DefaultValue = 0
        ' adiciona a coluna à tabela de dados
        tbWalls.Columns.Add(column)

    End Sub
    ''' <summary>
    ''' Same name-keyed style scheme as initNodesStyle, here bound to DataGrid2 and the "tbWalls"
    ''' table.
    ''' </summary>
    Sub initWallsStyle()
        Dim TableStyle1 As New DataGridTableStyle
        Dim col0Style, col1Style, col2Style, col3Style, col4Style, col5Style, col6Style As DataGridTextBoxColumn

        col0Style = New DataGridTextBoxColumn
        col1Style = New DataGridTextBoxColumn
        col2Style = New DataGridTextBoxColumn
        col3Style = New DataGridTextBoxColumn
        col4Style = New DataGridTextBoxColumn
        col5Style = New DataGridTextBoxColumn
        col6Style = New DataGridTextBoxColumn

        TableStyle1.MappingName = "tbWalls"

        col0Style.MappingName = "Wall"
        col0Style.HeaderText = "# Wall"
        col0Style.Width = 40

        col1Style.MappingName = "NodeI"
        col1Style.HeaderText = "Node I"
        col1Style.Alignment = HorizontalAlignment.Center
        col1Style.Width = 40

        col2Style.MappingName = "NodeJ"
        col2Style.HeaderText = "Node J"
        col2Style.Alignment = HorizontalAlignment.Center
        col2Style.Width = 40

        col3Style.MappingName = "Order"
        col3Style.HeaderText = "Order"
        col3Style.Alignment = HorizontalAlignment.Center
        col3Style.Width = 40

        col4Style.MappingName = "Mat"
        col4Style.HeaderText = "Mat"
        col4Style.Alignment = HorizontalAlignment.Center
        col4Style.Width = 40

        col5Style.MappingName = "Inode"
        col5Style.HeaderText = "Inodes"
        col5Style.Alignment = HorizontalAlignment.Center
        col5Style.Width = 40

        col6Style.MappingName = "Tick"
        col6Style.HeaderText = "Tick."
        col6Style.Alignment = HorizontalAlignment.Center
        col6Style.Width = 40

        TableStyle1.GridColumnStyles.Add(col0Style)
        TableStyle1.GridColumnStyles.Add(col1Style)
        TableStyle1.GridColumnStyles.Add(col2Style)
        TableStyle1.GridColumnStyles.Add(col3Style)
        TableStyle1.GridColumnStyles.Add(col4Style)
        TableStyle1.GridColumnStyles.Add(col5Style)
        TableStyle1.GridColumnStyles.Add(col6Style)

        DataGrid2.TableStyles.Add(TableStyle1)

        DataGrid2.DataSource = tbWalls
    End Sub

    ''' <summary>
    ''' Reset removes all rows and columns, and initNodes then builds a new table object. The grid
    ''' must be pointed at that new object, otherwise it stays bound to the emptied one.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        tbNodes.Reset()
        initNodes()
        DataGrid1.DataSource = tbNodes

    End Sub

    ''' <summary>
    ''' Same rebuild for the walls, leaving an empty table with the default columns.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        tbWalls.Reset()
        initWalls()
        DataGrid2.DataSource = tbWalls

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        DataGrid3.ReadOnly = False
        tbMat.Reset()
        initMat()
        DataGrid3.DataSource = tbMat

    End Sub

    ''' <summary>
    ''' Replaces the materials with a single isotropic material from FormMat. The grid is then
    ''' locked so the derived row cannot be edited by hand; Button12 unlocks it.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Dim FormMaterial As New FormMat

        If FormMaterial.ShowDialog = DialogResult.OK Then

            tbMat.Clear()
            DataGrid3.ReadOnly = True
            ' The values come in with a dot decimal; the dot is swapped for the culture's decimal
            ' mark before CDbl, which parses using the current culture.
            Dim Ev As Double = CDbl(Replace(FormMat.Evl, ".", DecimalMark())) ' em kN/cm2
            Dim U As Double = CDbl(Replace(FormMat.Uvl, ".", DecimalMark()))
            ' Shear modulus from E and Poisson's ratio. For example, E 21000 and U 0.3 give 21000
            ' / 2.6 = 8076.923, the Gxs that seccaoC preloads.
            Dim G As Double = Ev / (2 * (1 + U)) ' em kN/cm2

            Dim drMat As DataRow = tbMat.NewRow
            drMat("Mat") = 1
            drMat("Exx") = FormMat.Evl
            drMat("Ess") = FormMat.Evl
            drMat("Uxs") = FormMat.Uvl
            drMat("Usx") = FormMat.Uvl
            ' ToString follows the current culture, so a comma decimal is turned back into a dot
            ' to match the other stored values.
            drMat("Gxs") = G.ToString.Replace(",", ".")
            drMat("ro") = FormMat.ro

            tbMat.Rows.Add(drMat) ' insere o novo registro 

            DataGrid3.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Undoes Button10's lock and leaves an empty material table with fresh columns and defaults.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        DataGrid3.ReadOnly = False
        tbMat.Reset()
        initMat()
        DataGrid3.DataSource = tbMat

    End Sub
    ''' <summary>
    ''' Stores coordinates as text with a dot decimal whatever the culture. In a comma culture 11.2
    ''' formats as "11,2" and is stored as "11.2".
    ''' </summary>
    Sub tbNodesAddRow(ByVal nd As Short, ByVal x As Double, ByVal y As Double)

        Dim drNode As DataRow = tbNodes.NewRow
        drNode("Node") = nd
        drNode("X") = x.ToString.Replace(",", ".")
        drNode("Y") = y.ToString.Replace(",", ".")

        tbNodes.Rows.Add(drNode) ' insere o novo registro 

    End Sub
    ''' <summary>
    ''' order goes through the same text conversion even though its column is Int16, so it is
    ''' expected to be a whole number such as 0 or 1.
    ''' </summary>
    Sub tbWallsAddRow(ByVal wall As Short, ByVal i As Short, ByVal j As Short, ByVal order As Double, ByVal mat As Short, ByVal iNodes As Short, ByVal t As Double)

        Dim drWall As DataRow = tbWalls.NewRow
        drWall("Wall") = wall
        drWall("NodeI") = i
        drWall("NodeJ") = j
        drWall("Order") = order.ToString.Replace(",", ".")
        drWall("Mat") = mat
        drWall("Inode") = iNodes
        drWall("Tick") = t.ToString.Replace(",", ".")

        tbWalls.Rows.Add(drWall) ' insere o novo registro 


    End Sub

    ''' <summary>
    ''' Builds a lipped or plain channel from FormTempCU, replacing all nodes and walls. teta
    ''' arrives in degrees and is converted to radians for Sin and Cos.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If FrmCU.ShowDialog = DialogResult.OK Then

            Dim bw As Double, inw As Double, bf As Double, inf As Double, bl As Double, inl As Double
            Dim t As Double, teta As Double
            bw = FormTempCU.bw
            inw = FormTempCU.inw
            bf = FormTempCU.bf
            inf = FormTempCU.inf
            bl = FormTempCU.bl
            inl = FormTempCU.inl
            t = FormTempCU.t
            teta = FormTempCU.teta * Math.PI / 180

            tbNodes.Clear()
            tbWalls.Clear()

            ' Both flanges point to +x from the web at x = 0; without lips the section is a U.
            If bl <> 0 Then
                ' Each lip end sits bl away from its flange tip at angle teta. For bf 9, bw 12, bl
                ' 0.8 and teta 90 degrees, node 1 is (9, 11.2) and node 6 is (9, 0.8), the section
                ' seccaoC preloads.
                tbNodesAddRow(1, bf + bl * System.Math.Cos(teta), bw - bl * System.Math.Sin(teta))
                tbNodesAddRow(2, bf, bw)
                tbNodesAddRow(3, 0, bw)
                tbNodesAddRow(4, 0, 0)
                tbNodesAddRow(5, bf, 0)
                tbNodesAddRow(6, bf + bl * System.Math.Cos(teta), bl * System.Math.Sin(teta))

                ' Walls follow the node chain 1-2-3-4-5-6. The division counts arrive as Double
                ' and CShort rounds them to whole numbers, with halves going to even, so 2.5
                ' becomes 2.
                tbWallsAddRow(1, 1, 2, 0, 1, CShort(inl), t)
                tbWallsAddRow(2, 2, 3, 0, 1, CShort(inf), t)
                tbWallsAddRow(3, 3, 4, 0, 1, CShort(inw), t)
                tbWallsAddRow(4, 4, 5, 0, 1, CShort(inf), t)
                tbWallsAddRow(5, 5, 6, 0, 1, CShort(inl), t)
            Else
                ' Without lips the chain starts at the top flange tip, so the numbering has four
                ' nodes and three walls instead of six and five.
                tbNodesAddRow(1, bf, bw)
                tbNodesAddRow(2, 0, bw)
                tbNodesAddRow(3, 0, 0)
                tbNodesAddRow(4, bf, 0)

                tbWallsAddRow(1, 1, 2, 0, 1, CShort(inf), t)
                tbWallsAddRow(2, 2, 3, 0, 1, CShort(inw), t)
                tbWallsAddRow(3, 3, 4, 0, 1, CShort(inf), t)
            End If

            ' Redraws only when LeDados accepts the new tables.
            If LeDados() Then GeraImagem2()

        End If

    End Sub

    ''' <summary>
    ''' Redraws from whatever the grids currently hold, for example after hand edits.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If LeDados() Then GeraImagem2()
    End Sub

    ''' <summary>
    ''' Rack section: a channel with two lips per flange, the inner lip bli at teta1 followed by the
    ''' outer lip blo at teta2. This gives eight nodes and seven chained walls.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If FrmRack.ShowDialog = DialogResult.OK Then

            Dim bw As Double, inw As Double, bf As Double, inf As Double, blo As Double, inlo As Double
            Dim bli As Double, inli As Double, t As Double, teta1 As Double, teta2 As Double
            bw = FormTempRack.bw
            inw = FormTempRack.inw
            bf = FormTempRack.bf
            inf = FormTempRack.inf
            blo = FormTempRack.blo
            inlo = FormTempRack.inlo
            bli = FormTempRack.bli
            inli = FormTempRack.inli
            t = FormTempRack.t
            teta1 = FormTempRack.teta1 * Math.PI / 180
            teta2 = FormTempRack.teta2 * Math.PI / 180

            tbNodes.Clear()
            tbWalls.Clear()

            ' Top nodes 1 and 2 mirror bottom nodes 8 and 7 about y = bw/2. For the same lip
            ' offset d, the top has y = bw - d and the bottom has y = d.
            tbNodesAddRow(1, bf + bli * System.Math.Cos(teta1) + blo * System.Math.Cos(teta2), bw - bli * System.Math.Sin(teta1) - blo * System.Math.Sin(teta2))
            tbNodesAddRow(2, bf + bli * System.Math.Cos(teta1), bw - bli * System.Math.Sin(teta1))
            tbNodesAddRow(3, bf, bw)
            tbNodesAddRow(4, 0, bw)
            tbNodesAddRow(5, 0, 0)
            tbNodesAddRow(6, bf, 0)
            tbNodesAddRow(7, bf + bli * System.Math.Cos(teta1), bli * System.Math.Sin(teta1))
            tbNodesAddRow(8, bf + bli * System.Math.Cos(teta1) + blo * System.Math.Cos(teta2), bli * System.Math.Sin(teta1) + blo * System.Math.Sin(teta2))

            ' Walls run 1 to 8 along the chain. The outer lips use inlo, the inner lips inli, the
            ' flanges inf and the web inw.
            tbWallsAddRow(1, 1, 2, 0, 1, CShort(inlo), t)
            tbWallsAddRow(2, 2, 3, 0, 1, CShort(inli), t)
            tbWallsAddRow(3, 3, 4, 0, 1, CShort(inf), t)
            tbWallsAddRow(4, 4, 5, 0, 1, CShort(inw), t)
            tbWallsAddRow(5, 5, 6, 0, 1, CShort(inf), t)
            tbWallsAddRow(6, 6, 7, 0, 1, CShort(inli), t)
            tbWallsAddRow(7, 7, 8, 0, 1, CShort(inlo), t)

            If LeDados() Then GeraImagem2()
        End If
    End Sub

    ''' <summary>
    ''' Z section: the top flange runs toward -x and the bottom one toward +x. In the lipped case
    ''' node 1 is the point mirror of node 6 through (0, bw/2).
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If FrmZ.ShowDialog = DialogResult.OK Then

            Dim bw As Double, inw As Double, bf As Double, inf As Double, bl As Double, inl As Double
            Dim t As Double, teta As Double
            bw = FormTempZ.bw
            inw = FormTempZ.inw
            bf = FormTempZ.bf
            inf = FormTempZ.inf
            bl = FormTempZ.bl
            inl = FormTempZ.inl
            t = FormTempZ.t
            teta = FormTempZ.teta * Math.PI / 180


            tbNodes.Clear()
            tbWalls.Clear()

            If bl <> 0 Then
                tbNodesAddRow(1, -bf - bl * System.Math.Cos(teta), bw - bl * System.Math.Sin(teta))
                tbNodesAddRow(2, -bf, bw)
                tbNodesAddRow(3, 0, bw)
                tbNodesAddRow(4, 0, 0)
                tbNodesAddRow(5, bf, 0)
                tbNodesAddRow(6, bf + bl * System.Math.Cos(teta), bl * System.Math.Sin(teta))

                tbWallsAddRow(1, 1, 2, 0, 1, CShort(inl), t)
                tbWallsAddRow(2, 2, 3, 0, 1, CShort(inf), t)
                tbWallsAddRow(3, 3, 4, 0, 1, CShort(inw), t)
                tbWallsAddRow(4, 4, 5, 0, 1, CShort(inf), t)
                tbWallsAddRow(5, 5, 6, 0, 1, CShort(inl), t)
            Else
                ' Without lips the flange tips are nodes 1 and 4, still on opposite sides of the
                ' web.
                tbNodesAddRow(1, -bf, bw)
                tbNodesAddRow(2, 0, bw)
                tbNodesAddRow(3, 0, 0)
                tbNodesAddRow(4, bf, 0)

                tbWallsAddRow(1, 1, 2, 0, 1, CShort(inf), t)
                tbWallsAddRow(2, 2, 3, 0, 1, CShort(inw), t)
                tbWallsAddRow(3, 3, 4, 0, 1, CShort(inf), t)

            End If

            If LeDados() Then GeraImagem2()

        End If

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        If FrmIT.ShowDialog = DialogResult.OK Then

            Dim bw As Double, inw As Double, bf1 As Double, inf1 As Double, bf2 As Double, inf2 As Double, tw As Double, _
            tf1 As Double, tf2 As Double
            bw = FormTempIT.bw
            inw = FormTempIT.inw
            bf1 = FormTempIT.bf1
            inf1 = FormTempIT.inf1
            bf2 = FormTempIT.bf2
            inf2 = FormTempIT.inf2
            tw = FormTempIT.tw
            tf1 = FormTempIT.tf1
            tf2 = FormTempIT.tf2

            tbNodes.Clear()
            tbWalls.Clear()
            If bf2 <> 0 Then

                ' Nodes 1 to 4 form the chain through the web. The other flange halves, nodes 5
                ' and 6, are appended and joined back to nodes 2 and 3 by walls 4 and 5, which
                ' carry Order 1 instead of 0.
                tbNodesAddRow(1, bf1 / 2, bw)
                tbNodesAddRow(2, 0, bw)
                tbNodesAddRow(3, 0, 0)
                tbNodesAddRow(4, bf2 / 2, 0)
                tbNodesAddRow(5, -bf1 / 2, bw)
                tbNodesAddRow(6, -bf2 / 2, 0)

                tbWallsAddRow(1, 1, 2, 0, 1, CShort(inf1), tf1)
                tbWallsAddRow(2, 2, 3, 0, 1, CShort(inw), tw)
                tbWallsAddRow(3, 3, 4, 0, 1, CShort(inf2), tf2)
                tbWallsAddRow(4, 2, 5, 1, 1, CShort(inf1), tf1)
                tbWallsAddRow(5, 3, 6, 1, 1, CShort(inf2), tf2)
            Else
                ' With no bottom flange only the top flange is split, giving a T whose node 4 is
                ' the left tip of the top flange.
                tbNodesAddRow(1, bf1 / 2, bw)
                tbNodesAddRow(2, 0, bw)
                tbNodesAddRow(3, 0, 0)
                tbNodesAddRow(4, -bf1 / 2, bw)

                tbWallsAddRow(1, 1, 2, 0, 1, CShort(inf1), tf1)
                tbWallsAddRow(2, 2, 3, 0, 1, CShort(inw), tw)
                tbWallsAddRow(3, 2, 4, 1, 1, CShort(inf1), tf1)
            End If

            If LeDados() Then GeraImagem2()

        End If


    End Sub

    ''' <summary>
    ''' Angle section with the vertical leg h on x = 0 and the horizontal leg b on y = 0, meeting at
    ''' node 2 at the origin.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        If FrmAngle.ShowDialog = DialogResult.OK Then
            Dim h As Double, inh As Double, b As Double, inb As Double, t As Double

            h = FormTempAngle.h
            inh = FormTempAngle.inh
            b = FormTempAngle.b
            inb = FormTempAngle.inb
            t = FormTempAngle.t

            tbNodes.Clear()
            tbWalls.Clear()

            tbNodesAddRow(1, 0, h)
            tbNodesAddRow(2, 0, 0)
            tbNodesAddRow(3, b, 0)

            tbWallsAddRow(1, 1, 2, 0, 1, CShort(inh), t)
            tbWallsAddRow(2, 2, 3, 0, 1, CShort(inb), t)

            If LeDados() Then GeraImagem2()

        End If

    End Sub

    ''' <summary>
    ''' Rectangular template as a single plate of width b along the y axis, centred on the origin
    ''' from y = b/2 to y = -b/2.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click


        If FrmRectAngle.ShowDialog = DialogResult.OK Then
            Dim b As Double, inb As Double, t As Double

            b = FormTempRetangular.b
            inb = FormTempRetangular.inb
            t = FormTempRetangular.t

            tbNodes.Clear()
            tbWalls.Clear()

            tbNodesAddRow(1, 0, b / 2)
            tbNodesAddRow(2, 0, -b / 2)

            tbWallsAddRow(1, 1, 2, 0, 1, CShort(inb), t)

            If LeDados() Then GeraImagem2()

        End If

    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' PictureBox1.Image is Nothing until a section has been drawn, and SetDataObject rejects
        ' Nothing with ArgumentNullException, so there is nothing to copy then.
        If PictureBox1.Image IsNot Nothing Then Clipboard.SetDataObject(PictureBox1.Image)

    End Sub

    ''' <summary>
    ''' Collects the distinct Tick values from the first nLinhas rows of Linhas into TickLst, in
    ''' ascending order by the ArrayList's default comparer. BinarySearch needs a sorted list, so
    ''' sorting after each pass keeps that rule, and a negative result means the value is not yet
    ''' present. Ticks 0.1, 0.2, 0.1 give two entries; nLinhas 0 gives an empty list.
    ''' </summary>
    Sub CriaTickLst()

        TickLst = New System.Collections.ArrayList
        Dim i, indice As Short

        For i = 0 To nLinhas - 1

            indice = TickLst.BinarySearch(Linhas(i, Tick))
            If indice < 0 Then TickLst.Add(Linhas(i, Tick))
            TickLst.Sort()
        Next

    End Sub

    ''' <summary>
    ''' Writes the section to the text file named by ImpFile1. The header holds the analysis type, a
    ''' 0 and the wall count, followed by one "X Y" line per node, one line per wall, the material
    ''' count and one line per material. Node numbers are not written, so NodeI and NodeJ can only
    ''' match nodes by row position, and the rows must be in numbering order.
    ''' </summary>
    Sub GeraImp1()

        ' cria uma instância do objeto file
        Dim writer As StreamWriter, dr As DataRow

        'Deleta INP1 se necessário

        Try
            ' File.Delete does not fail for a missing file, so this message appears only for other
            ' failures, and writing carries on regardless. The path is a plain concatenation, so
            ' ImpFile1 must supply its own leading separator.
            File.Delete(Directory.GetCurrentDirectory & ImpFile1)
        Catch ex As Exception
            MsgBox("Error")
        End Try

        Try
            ' cria nova instância de streamWriter para arquivo
            writer = File.CreateText(Directory.GetCurrentDirectory & ImpFile1)

            ' The first line is 1 when rbStabAna is checked and 2 otherwise, followed by a 0 and
            ' then the wall count.
            If rbStabAna.Checked = True Then
                writer.WriteLine(1)
            Else
                writer.WriteLine(2)
            End If

            writer.WriteLine(0)
            writer.WriteLine(tbWalls.Rows.Count())

            'salva dados dos nós
            For Each dr In tbNodes.Rows

                ' Values are written as stored, so the dot decimals reach the file; node 1 of
                ' seccaoC becomes "9 11.2".
                writer.WriteLine(dr("X") & " " & dr("Y"))

            Next

            'salva dados das barras
            For Each dr In tbWalls.Rows

                ' The wall number is left out, so wall 2 of seccaoC is written as "2 3 0 1 3 0.1".
                writer.WriteLine(dr("NodeI") & " " & dr("NodeJ") & " " & dr("Order") & " " & dr("Mat") & " " & dr("Inode") _
              & " " & dr("Tick"))

            Next
            writer.WriteLine(tbMat.Rows.Count())

            'salva dados dos materiais
            For Each dr In tbMat.Rows

                ' The material of seccaoC is written as "21000 21000 0.3 0.3 8076.92 7.8E-08",
                ' with ro taken from its column default.
                writer.WriteLine(dr("Exx") & " " & dr("Ess") & " " & dr("Uxs") & " " & dr("Usx") & " " & dr("Gxs") _
         & " " & dr("ro"))

            Next
            writer.Close()

        Catch ex As Exception

            Throw ex

        End Try


    End Sub
    ''' <summary>
    ''' Writes the input file, runs CallGbt(1), then loads results with LoadSheet2, moving the
    ''' progress bar between steps. Finally closes the progress form even if a step throws. The
    ''' exception then propagates, and the switch to the second tab is skipped.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        Dim FrmProg As New FormProgressBar

        FrmProg.Show()
        Try
            GeraImp1()

            FrmProg.ProgressBar1.Value = 60
            CallGbt(1)
            FrmProg.ProgressBar1.Value = 90
            LoadSheet2()
            FrmProg.ProgressBar1.Value = 100
        Finally
            FrmProg.Close()
        End Try
        TabControl1.SelectedIndex = 1

    End Sub

End Class
