' GBT.exe: a plain stand-in for the solver, which is not in the repository and which no package
' serves. The program starts it in its calc folder with one argument:
'   1  cross-section analysis: inp1 -> out1 (properties, GBT matrices), out2 (mode shapes)
'   2  member analysis: inp1, inp2, inp3, out1 -> out3 (curves, participations), out4 (results)
'   3  deformed configuration: the same and inp4 -> out5 (2D section), out6 (along the member)
' Everything is computed from the input files by plain rules: real thin-walled section
' properties (the shear centre is taken at the centroid); one deformation mode per node (axial,
' two translations, rotation about the centroid, then a normal bulge at one node each); diagonal
' matrices, each entry an integral of its mode shape over the walls; and for each length L and
' mode k the load P = (pi^2 C/L^2 + D + B L^2/pi^2) / X, or, for a vibration analysis, the
' frequency w = sqrt((C k^4 + D k^2 + B) / (Xs1 + Xs2 k^2)), k = pi/L. Output numbers use '.' and
' lines end in CR LF, as the program's readers split on CR.
Module GBT
    ReadOnly Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    ReadOnly GaussS() As Double = {(1 - Math.Sqrt(0.6)) / 2, 0.5, (1 + Math.Sqrt(0.6)) / 2}
    ReadOnly GaussW() As Double = {5 / 18, 8 / 18, 5 / 18}
    ReadOnly MatNames() As String = {"C", "B", "D", "X1", "X2", "x3", "x4", "Xs1", "Xs2"}

    ' The section: natural nodes, then the intermediate nodes; one segment between two nodes.
    Dim NX As New List(Of Double), NY As New List(Of Double)
    Dim NatNodes As Integer
    Dim SegI As New List(Of Integer), SegJ As New List(Of Integer)
    Dim SegT As New List(Of Double), SegMat As New List(Of Double())
    Dim Analysis As Integer
    Dim A, Xcg, Ycg, Ixx, Iyy, Ixy, Gama, J As Double
    Dim Nt As Integer
    ' Mode shapes at each node: warping U, in-plane displacement VX, VY.
    Dim U(,), VX(,), VY(,) As Double

    Function Main(ByVal args() As String) As Integer
        ReadSection()
        Select Case If(args.Length > 0, args(0), "1")
            Case "1" : Run1()
            Case "2" : Run2()
            Case "3" : Run3()
            Case Else : Return 1
        End Select
        Return 0
    End Function

    Function Num(ByVal s As String) As Double
        Return Double.Parse(s.Trim().Replace(",", "."), Inv)
    End Function

    Function Fields(ByVal line As String) As String()
        Return line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Function ReadLines(ByVal name As String) As String()
        Return File.ReadAllLines(name).Where(Function(l) l.Trim() <> "").ToArray()
    End Function

    Function F(ByVal v As Double) As String
        Return v.ToString("G8", Inv)
    End Function

    Sub WriteOut(ByVal name As String, ByVal lines As IEnumerable(Of String))
        File.WriteAllText(name, String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    ' inp1: type; 0; walls; node lines "X Y"; wall lines "NodeI NodeJ Order Mat Inode Tick";
    ' material count; material lines "Exx Ess Uxs Usx Gxs ro".
    Sub ReadSection()
        Dim L() As String = ReadLines("inp1.txt")
        Analysis = CInt(Num(L(0)))
        Dim nWalls As Integer = CInt(Num(L(2)))
        Dim i As Integer = 3
        While Fields(L(i)).Length = 2
            NX.Add(Num(Fields(L(i))(0)))
            NY.Add(Num(Fields(L(i))(1)))
            i += 1
        End While
        NatNodes = NX.Count
        Dim mats As New List(Of Double())
        For m As Integer = 0 To CInt(Num(L(i + nWalls))) - 1
            mats.Add(Fields(L(i + nWalls + 1 + m)).Select(Function(s) Num(s)).ToArray())
        Next
        For w As Integer = 0 To nWalls - 1
            Dim fw() As String = Fields(L(i + w))
            Dim ni As Integer = CInt(fw(0)) - 1, nj As Integer = CInt(fw(1)) - 1
            Dim n As Integer = CInt(fw(4))
            Dim prev As Integer = ni
            For k As Integer = 1 To n + 1
                Dim nxt As Integer = nj
                If k <= n Then
                    NX.Add(NX(ni) + (NX(nj) - NX(ni)) * k / (n + 1))
                    NY.Add(NY(ni) + (NY(nj) - NY(ni)) * k / (n + 1))
                    nxt = NX.Count - 1
                End If
                SegI.Add(prev) : SegJ.Add(nxt)
                SegT.Add(Num(fw(5))) : SegMat.Add(mats(CInt(fw(3)) - 1))
                prev = nxt
            Next
        Next
        SectionProperties()
        ModeShapes()
    End Sub

    Function SegLen(ByVal g As Integer) As Double
        Return Math.Sqrt((NX(SegJ(g)) - NX(SegI(g))) ^ 2 + (NY(SegJ(g)) - NY(SegI(g))) ^ 2)
    End Function

    ' Integral over segment g of f(x, y, s), s running from 0 at node I to 1 at node J.
    Function SegInt(ByVal g As Integer, ByVal fn As Func(Of Double, Double, Double, Double)) As Double
        Dim sum As Double = 0
        For p As Integer = 0 To 2
            Dim s As Double = GaussS(p)
            sum += GaussW(p) * fn(NX(SegI(g)) + (NX(SegJ(g)) - NX(SegI(g))) * s, NY(SegI(g)) + (NY(SegJ(g)) - NY(SegI(g))) * s, s)
        Next
        Return sum * SegLen(g)
    End Function

    Function SectionInt(ByVal fn As Func(Of Double, Double, Double)) As Double
        Dim sum As Double = 0
        For g As Integer = 0 To SegI.Count - 1
            sum += SegT(g) * SegInt(g, Function(x, y, s) fn(x, y))
        Next
        Return sum
    End Function

    Sub SectionProperties()
        A = SectionInt(Function(x, y) 1)
        Xcg = SectionInt(Function(x, y) x) / A
        Ycg = SectionInt(Function(x, y) y) / A
        Ixx = SectionInt(Function(x, y) (y - Ycg) ^ 2)
        Iyy = SectionInt(Function(x, y) (x - Xcg) ^ 2)
        Ixy = SectionInt(Function(x, y) (x - Xcg) * (y - Ycg))
        Gama = SectionInt(Function(x, y) ((x - Xcg) * (y - Ycg)) ^ 2)
        J = 0
        For g As Integer = 0 To SegI.Count - 1
            J += SegLen(g) * SegT(g) ^ 3 / 3
        Next
    End Sub

    ' Segment normal (-ey, ex).
    Function Normal(ByVal g As Integer) As Double()
        Dim l As Double = SegLen(g)
        Return {-(NY(SegJ(g)) - NY(SegI(g))) / l, (NX(SegJ(g)) - NX(SegI(g))) / l}
    End Function

    Function NodeSegs(ByVal n As Integer) As List(Of Integer)
        Dim r As New List(Of Integer)
        For g As Integer = 0 To SegI.Count - 1
            If SegI(g) = n Or SegJ(g) = n Then r.Add(g)
        Next
        Return r
    End Function

    Sub ModeShapes()
        Dim nn As Integer = NX.Count
        Nt = nn
        ReDim U(Nt - 1, nn - 1), VX(Nt - 1, nn - 1), VY(Nt - 1, nn - 1)
        ' Bulges go first to the natural nodes inside the section, then to the intermediate
        ' nodes, then to the free ends.
        Dim order As New List(Of Integer)
        order.AddRange(Enumerable.Range(0, NatNodes).Where(Function(n) NodeSegs(n).Count > 1))
        order.AddRange(Enumerable.Range(NatNodes, nn - NatNodes))
        order.AddRange(Enumerable.Range(0, NatNodes).Where(Function(n) NodeSegs(n).Count <= 1))
        For k As Integer = 0 To Nt - 1
            For n As Integer = 0 To nn - 1
                Dim x As Double = NX(n) - Xcg, y As Double = NY(n) - Ycg
                Select Case k
                    Case 0 : U(k, n) = 1
                    Case 1 : U(k, n) = x : VX(k, n) = 1
                    Case 2 : U(k, n) = y : VY(k, n) = 1
                    Case 3 : U(k, n) = x * y : VX(k, n) = -y : VY(k, n) = x
                End Select
            Next
            If k >= 4 Then
                Dim nd As Integer = order(k - 4)
                Dim nv() As Double = Normal(NodeSegs(nd)(0))
                VX(k, nd) = nv(0) : VY(k, nd) = nv(1)
            End If
        Next
    End Sub

    ' Normal displacement of mode k at the node of segment g (end 0 = I, 1 = J).
    Function W(ByVal k As Integer, ByVal g As Integer, ByVal e As Integer) As Double
        Dim n As Integer = If(e = 0, SegI(g), SegJ(g))
        Dim nv() As Double = Normal(g)
        Return VX(k, n) * nv(0) + VY(k, n) * nv(1)
    End Function

    Function Slope(ByVal k As Integer, ByVal g As Integer) As Double
        Return (W(k, g, 1) - W(k, g, 0)) / SegLen(g)
    End Function

    ' The nine diagonals C, B, D, X1, X2, x3, x4, Xs1, Xs2 of mode k.
    Function ModeMatrices(ByVal k As Integer) As Double()
        Dim m(8) As Double
        For g As Integer = 0 To SegI.Count - 1
            Dim ia As Integer = SegI(g), ib As Integer = SegJ(g)
            Dim t As Double = SegT(g), E As Double = SegMat(g)(0), nu As Double = SegMat(g)(2) * SegMat(g)(3)
            Dim Gs As Double = SegMat(g)(4), ro As Double = SegMat(g)(5)
            Dim Kp As Double = E * t ^ 3 / (12 * (1 - nu))
            Dim uu As Double = SegInt(g, Function(x, y, s) (U(k, ia) + (U(k, ib) - U(k, ia)) * s) ^ 2)
            Dim v2 As Func(Of Double, Double) = Function(s) (VX(k, ia) + (VX(k, ib) - VX(k, ia)) * s) ^ 2 + (VY(k, ia) + (VY(k, ib) - VY(k, ia)) * s) ^ 2
            m(0) += E * t * uu
            If k >= 4 Then m(0) += Kp * SegInt(g, Function(x, y, s) (W(k, g, 0) + (W(k, g, 1) - W(k, g, 0)) * s) ^ 2)
            m(2) += Gs * t ^ 3 / 3 * Slope(k, g) ^ 2 * SegLen(g)
            m(3) += t * SegInt(g, Function(x, y, s) v2(s))
            m(4) += t * SegInt(g, Function(x, y, s) v2(s) * (x - Xcg))
            m(5) += t * SegInt(g, Function(x, y, s) v2(s) * (y - Ycg))
            m(6) += t * SegInt(g, Function(x, y, s) v2(s) * (x - Xcg) * (y - Ycg))
            m(7) += ro * t * SegInt(g, Function(x, y, s) v2(s))
            m(8) += ro * t * uu
        Next
        ' Transverse bending: the change of slope where two segments meet.
        For n As Integer = 0 To NX.Count - 1
            Dim sg As List(Of Integer) = NodeSegs(n)
            If sg.Count > 1 Then
                Dim E As Double = SegMat(sg(0))(0), t As Double = SegT(sg(0))
                Dim Kp As Double = E * t ^ 3 / (12 * (1 - SegMat(sg(0))(2) * SegMat(sg(0))(3)))
                m(1) += Kp * (Slope(k, sg(1)) - Slope(k, sg(0))) ^ 2 * (SegLen(sg(0)) + SegLen(sg(1))) / 2
            End If
        Next
        m(3) = Div(m(3), A) : m(4) = Div(m(4), Iyy) : m(5) = Div(m(5), Ixx) : m(6) = Div(m(6), Gama)
        Return m
    End Function

    Function Div(ByVal a As Double, ByVal b As Double) As Double
        Return If(b = 0, 0, a / b)
    End Function

    Sub Run1()
        Dim out As New List(Of String)
        Dim Rd As Double = Math.Sqrt(((Ixx - Iyy) / 2) ^ 2 + Ixy ^ 2)
        Dim I1 As Double = (Ixx + Iyy) / 2 + Rd, I2 As Double = (Ixx + Iyy) / 2 - Rd
        Dim th As Double = 0.5 * Math.Atan2(-2 * Ixy, Ixx - Iyy)
        ' Wagner coefficients in the principal axes, the shear centre at the centroid.
        Dim xp As Func(Of Double, Double, Double) = Function(x, y) (x - Xcg) * Math.Cos(th) + (y - Ycg) * Math.Sin(th)
        Dim yp As Func(Of Double, Double, Double) = Function(x, y) -(x - Xcg) * Math.Sin(th) + (y - Ycg) * Math.Cos(th)
        Dim b1 As Double = Div(SectionInt(Function(x, y) yp(x, y) * (xp(x, y) ^ 2 + yp(x, y) ^ 2)), I1)
        Dim b2 As Double = Div(SectionInt(Function(x, y) xp(x, y) * (xp(x, y) ^ 2 + yp(x, y) ^ 2)), I2)
        out.Add(Nt.ToString())
        For Each v As Double In {A, I1, I2, Gama, J, Xcg, Ycg, Xcg, Ycg, th * 180 / Math.PI, b1, b2}
            out.Add(F(v))
        Next
        out.Add("GBT matrices: " & String.Join(" ", MatNames))
        Dim mats(Nt - 1)() As Double
        For k As Integer = 0 To Nt - 1
            mats(k) = ModeMatrices(k)
        Next
        For m As Integer = 0 To 8
            For r As Integer = 0 To Nt - 1
                Dim row(Nt - 1) As String
                For c As Integer = 0 To Nt - 1
                    row(c) = F(If(r = c, mats(r)(m), 0))
                Next
                out.Add(String.Join(" ", row))
            Next
        Next
        WriteOut("out1.txt", out)

        Dim o2 As New List(Of String)
        Dim amp As Double = 0.15 * Math.Max(NX.Max() - NX.Min(), NY.Max() - NY.Min())
        o2.Add(SegI.Count.ToString())
        For k As Integer = 0 To Nt - 1
            o2.AddRange(InPlane(Shape(k, VX), Shape(k, VY), amp))
        Next
        o2.Add(SegI.Count.ToString())
        For k As Integer = 0 To Nt - 1
            o2.AddRange(Warping(Shape(k, U), amp))
        Next
        WriteOut("out2.txt", o2)
    End Sub

    ' Mode k of a shape table, scaled so that its largest value is 1.
    Function Shape(ByVal k As Integer, ByVal tb(,) As Double) As Double()
        Dim v(NX.Count - 1) As Double
        Dim mx As Double = 0
        For n As Integer = 0 To NX.Count - 1
            v(n) = tb(k, n)
            ' In-plane shapes are scaled by the largest displacement, not the largest component.
            mx = Math.Max(mx, If(tb Is U, Math.Abs(v(n)), Math.Sqrt(VX(k, n) ^ 2 + VY(k, n) ^ 2)))
        Next
        Return v.Select(Function(d) Div(d, mx)).ToArray()
    End Function

    ' The section moved by a*(dx, dy): each segment as its two end rows "x y t".
    Function InPlane(ByVal dx() As Double, ByVal dy() As Double, ByVal a As Double) As List(Of String)
        Dim r As New List(Of String)
        For g As Integer = 0 To SegI.Count - 1
            For Each n As Integer In {SegI(g), SegJ(g)}
                r.Add(F(NX(n) + a * dx(n)) & " " & F(NY(n) + a * dy(n)) & " " & F(SegT(g)))
            Next
        Next
        Return r
    End Function

    ' The warping diagram: each segment drawn a*u off its wall, along the wall normal.
    Function Warping(ByVal uw() As Double, ByVal a As Double) As List(Of String)
        Dim r As New List(Of String)
        For g As Integer = 0 To SegI.Count - 1
            Dim nv() As Double = Normal(g)
            For Each n As Integer In {SegI(g), SegJ(g)}
                r.Add(F(NX(n) + a * uw(n) * nv(0)) & " " & F(NY(n) + a * uw(n) * nv(1)) & " " & F(SegT(g)))
            Next
        Next
        Return r
    End Function

    ' Member data: the selected modes (inp2), the lengths, curve count and loads (inp3), and the
    ' matrix diagonals of out1.
    Dim Sel As New List(Of Integer)
    Dim Lens As New List(Of Double)
    Dim Nsm, NXL As Integer
    Dim Diag(,) As Double

    Sub ReadMember()
        Dim L2() As String = ReadLines("inp2.txt")
        For i As Integer = 1 To CInt(Num(L2(0)))
            Sel.Add(CInt(Num(L2(i))))
        Next
        Dim L3() As String = ReadLines("inp3.txt")
        Nsm = CInt(Num(L3(1)))
        Dim nLen As Integer = CInt(Num(L3(2)))
        For i As Integer = 0 To nLen - 1
            Lens.Add(Num(L3(3 + i)))
        Next
        NXL = CInt(Num(L3(3 + nLen)))
        Dim N, My, Mz, B As Double
        If CInt(Num(L3(0))) = 1 Then
            N = Num(L3(5 + nLen)) : My = Num(L3(6 + nLen)) : Mz = Num(L3(7 + nLen)) : B = Num(L3(8 + nLen))
        Else
            ' The numerical block ends with the N, My, Mz and B load lines; counted from the end
            ' since the option lines before them may be missing.
            Dim e As Integer = L3.Length
            N = Num(L3(e - 20))
            My = Larger(Num(L3(e - 17)), Num(L3(e - 16)))
            Mz = Larger(Num(L3(e - 9)), Num(L3(e - 8)))
            B = Num(L3(e - 1))
        End If
        Dim L1() As String = ReadLines("out1.txt")
        Dim n1 As Integer = CInt(Num(L1(0)))
        ReDim Diag(n1 - 1, 9)
        For k As Integer = 0 To n1 - 1
            For m As Integer = 0 To 8
                Diag(k, m) = Num(Fields(L1(14 + n1 * m + k))(k))
            Next
            If Analysis = 1 Then
                Diag(k, 9) = N * Diag(k, 3) + My * Diag(k, 4) + Mz * Diag(k, 5) + B * Diag(k, 6)
            Else
                Diag(k, 9) = Diag(k, 7) + Diag(k, 8)
            End If
        Next
    End Sub

    Function Larger(ByVal a As Double, ByVal b As Double) As Double
        Return If(Math.Abs(a) >= Math.Abs(b), a, b)
    End Function

    Function P(ByVal mode As Integer, ByVal len As Double) As Double
        Dim k As Integer = mode - 1
        If Analysis = 2 Then
            Dim q As Double = Math.PI / len
            Return Math.Sqrt((Diag(k, 0) * q ^ 4 + Diag(k, 2) * q ^ 2 + Diag(k, 1)) / (Diag(k, 7) + Diag(k, 8) * q ^ 2))
        End If
        Return (Math.PI ^ 2 * Diag(k, 0) / len ^ 2 + Diag(k, 2) + Diag(k, 1) * len ^ 2 / Math.PI ^ 2) / Diag(k, 9)
    End Function

    ' The selected modes that the load makes critical (with mass, in a vibration), lowest first.
    Function Ranking(ByVal len As Double) As List(Of Integer)
        Return Sel.Where(Function(m) Diag(m - 1, 9) > 0).OrderBy(Function(m) P(m, len)).ToList()
    End Function

    ' The mode of eigen-curve m at length len (0 when no mode is critical).
    Function CurveMode(ByVal m As Integer, ByVal len As Double) As Integer
        Dim r As List(Of Integer) = Ranking(len)
        If r.Count = 0 Then Return 0
        Return r(Math.Min(m, r.Count) - 1)
    End Function

    Function CurveRow(ByVal m As Integer, ByVal len As Double) As String
        Dim md As Integer = CurveMode(m, len)
        Dim row As String = F(len) & " " & F(If(md = 0, 0, P(md, len)))
        For Each s As Integer In Sel
            row &= " " & F(len) & " " & If(s = md, "100", "0")
        Next
        Return row
    End Function

    Sub Run2()
        ReadMember()
        Dim o3 As New List(Of String) From {Sel.Count.ToString()}
        Dim o4 As New List(Of String)
        For m As Integer = 1 To Nsm
            For i As Integer = 0 To Lens.Count - 2
                o3.Add(CurveRow(m, Lens(i)))
                o3.Add(CurveRow(m, Lens(i + 1)))
            Next
            For Each len As Double In Lens
                Dim md As Integer = CurveMode(m, len)
                Dim others As List(Of Integer) = Ranking(len).Where(Function(x) x <> md).ToList()
                others.AddRange({0, 0})
                o4.Add(F(If(md = 0, 0, P(md, len))) & " " & md & " " & others(0) & " " & others(1) & " 100 0 0 0")
            Next
        Next
        WriteOut("out3.txt", o3)
        WriteOut("out4.txt", o4)
    End Sub

    ' inp4: dimensions; length index; curve; mode count and modes; scale; 1 in-plane or 2
    ' warping; position index. The chosen modes are combined with their participation in the
    ' curve at that length, at the chosen position along the member.
    Sub Run3()
        ReadMember()
        Dim L4() As String = ReadLines("inp4.txt")
        Dim len As Double = Lens(CInt(Num(L4(1))) - 1)
        Dim md As Integer = CurveMode(CInt(Num(L4(2))), len)
        Dim nm As Integer = CInt(Num(L4(3)))
        Dim chosen As New List(Of Integer)
        For i As Integer = 1 To nm
            chosen.Add(CInt(Num(L4(3 + i))))
        Next
        Dim scale As Double = Num(L4(4 + nm))
        Dim inPlan As Boolean = CInt(Num(L4(5 + nm))) = 1
        Dim xi As Double = Div(CInt(Num(L4(6 + nm))) - 1, NXL)
        Dim amp As Double = 0.15 * scale * Math.Max(NX.Max() - NX.Min(), NY.Max() - NY.Min())
        Dim dx(NX.Count - 1), dy(NX.Count - 1), uw(NX.Count - 1) As Double
        If chosen.Contains(md) Then
            dx = Shape(md - 1, VX) : dy = Shape(md - 1, VY) : uw = Shape(md - 1, U)
        End If
        If inPlan Then
            WriteOut("out5.txt", InPlane(dx, dy, amp * Math.Sin(Math.PI * xi)))
        Else
            WriteOut("out5.txt", Warping(uw, amp * Math.Cos(Math.PI * xi)))
        End If
        ' out6: "stations segments", then for each station along the member one line a segment,
        ' "xI yI xJ yJ z", the section moved by the in-plane shape times a half-wave.
        Const NS As Integer = 21
        Dim o6 As New List(Of String) From {NS & " " & SegI.Count}
        For st As Integer = 0 To NS - 1
            Dim z As Double = len * st / (NS - 1)
            Dim r As List(Of String) = InPlane(dx, dy, amp * Math.Sin(Math.PI * st / (NS - 1)))
            For g As Integer = 0 To SegI.Count - 1
                Dim pI() As String = Fields(r(2 * g)), pJ() As String = Fields(r(2 * g + 1))
                o6.Add(pI(0) & " " & pI(1) & " " & pJ(0) & " " & pJ(1) & " " & F(z))
            Next
        Next
        WriteOut("out6.txt", o6)
    End Sub
End Module
