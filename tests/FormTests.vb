' Drives the program's window as a user does: types into its fields and grid, clicks its buttons
' and reads what it shows.
Public Class FormTests

    Private Shared Function Open() As Form
        Dim form As New Form2_Calculation_of_boiling_point_of_oil_fractions()
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Searches nested containers too and takes the first match, so a missing name throws
        ' instead of returning Nothing.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Clicks the button and closes each message box that the click opens; returns their texts.
    Private Shared Function Click(form As Form, name As String) As List(Of String)
        Dim texts As New List(Of String)
        ' The tick fires only while a message loop runs, such as the one a modal box opens during
        ' the click, so boxes are closed while PerformClick is still blocked.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    ' Every open form except the tested window counts as a message box. ToList
                    ' takes a snapshot so that closing boxes does not change the sequence being
                    ' enumerated.
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                        ' Reads the private instance field msgbox_text by reflection, so any form
                        ' without that field makes this line throw.
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            Find(Of Button)(form, name).PerformClick()
        End Using
        ' The list is filled only by ticks during the click, so an empty result means that no box
        ' opened.
        Return texts
    End Function

    Private Shared Function Cell(form As Form, row As Integer, column As Integer) As Object
        ' Row 10 is the SUM row once ten fractions are loaded; columns follow the header order in
        ' the print test.
        Return Find(Of DataGridView)(form, "DataGridView1").Rows(row).Cells(column).Value
    End Function

    <Fact>
    Public Sub Start_KeepsTheWindowUp()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CalculationRectificationColumn.exe")
        ' Quotes around the path keep a path with spaces as a single argument to mono.
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' WaitForExit returns False if the program is still running after 5000 ms. That counts
            ' as success, and the process is then killed so it does not outlive the test.
            Dim exited = program.WaitForExit(5000)
            If Not exited Then program.Kill()
            Assert.False(exited)
        End Using
    End Sub

    <Fact>
    Public Sub NumberOfComponents_BuildsRowsAndSumRow()
        Using form = Open()
            Dim count = Find(Of TextBox)(form, "TextBox_Components_N")
            count.Text = "3"
            Dim grid = Find(Of DataGridView)(form, "DataGridView1")
            ' Three components give rows numbered 1 to 3, plus one extra SUM row at the end.
            Assert.Equal({"1", "2", "3", "SUM :"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
            count.Text = ""
            Assert.Equal(0, grid.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LoadExampleData_FillsTenFractions()
        Using form = Open()
            Click(form, "Button_Data")
            Assert.Equal(11, Find(Of DataGridView)(form, "DataGridView1").Rows.Count)
            ' Columns 1 to 4 are M(i), Xf(i), T(i) and d(i) for the first fraction; row 9 below is
            ' the tenth and last.
            Assert.Equal({233.0F, 0.012F, 289.0F, 0.859F}, {1, 2, 3, 4}.Select(Function(c) CSng(Cell(form, 0, c))))
            Assert.Equal({705.0F, 0.17F, 680.0F, 1.053F}, {1, 2, 3, 4}.Select(Function(c) CSng(Cell(form, 9, c))))
            Assert.Equal("400", Find(Of TextBox)(form, "TextBox_T_of_feeding_zone").Text)
            Assert.Equal("17300", Find(Of TextBox)(form, "TextBox_Pressure_System").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Calculate_Example_GivesBoilingRangeAndCompositionsThatSumToOne()
        Using form = Open()
            Click(form, "Button_Data")
            Assert.Empty(Click(form, "Button_Calculate"))
            Assert.Equal("322", Find(Of TextBox)(form, "TextBox_Begin_T").Text)
            Assert.Equal("524", Find(Of TextBox)(form, "TextBox_End_T").Text)
            For Each column In {5, 8, 9, 10, 11}
                ' A tolerance of 0.001 on each side lets rounded fractions sum to about 1, for
                ' example 0.9995.
                Assert.InRange(CSng(Cell(form, 10, column)), 0.999F, 1.001F)
            Next
        End Using
    End Sub

    ' The scans for the boiling range run up to the last component's T(i); a feed below the range
    ' is reported.
    <Fact>
    Public Sub Calculate_TwoComponents_ScansToTheLastComponentAndWarnsOfColdFeed()
        Using form = Open()
            Find(Of TextBox)(form, "TextBox_Components_N").Text = "2"
            Dim grid = Find(Of DataGridView)(form, "DataGridView1")
            ' Values go in column order No, M, Xf, T, d, so the components boil at 100 and 200
            ' with equal shares.
            grid.Rows(0).SetValues(1, 100, 0.5, 100, 0.8)
            grid.Rows(1).SetValues(2, 200, 0.5, 200, 0.9)
            Find(Of TextBox)(form, "TextBox_T_of_feeding_zone").Text = "150"
            Find(Of TextBox)(form, "TextBox_Pressure_System").Text = "100000"
            Assert.Empty(Click(form, "Button_Calculate"))
            Assert.Equal("114", Find(Of TextBox)(form, "TextBox_Begin_T").Text)
            Assert.Equal("164", Find(Of TextBox)(form, "TextBox_End_T").Text)

            ' 50 lies below the begin temperature of 114 found above, so the feed counts as too
            ' cold.
            Find(Of TextBox)(form, "TextBox_T_of_feeding_zone").Text = "50"
            Assert.Contains("Temperature of Composition in Feeding zone is too low. It must be increased", Click(form, "Button_Calculate"))
        End Using
    End Sub

    <Fact>
    Public Sub Print_AppendsAReportWithTheGridInColumnOrder()
        ' A fresh directory per run keeps an earlier report from adding to the appended text.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "report.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Using form = Open()
            Click(form, "Button_Data")
            Click(form, "Button_Calculate")
            Find(Of TextBox)(form, "TextBox_Path").Text = file
            Click(form, "Button_Print_in_file")
            ' Printing twice appends a second report, so every count below is twice the count for
            ' one report.
            Click(form, "Button_Print_in_file")
            Dim lines = IO.File.ReadAllText(file).Split({vbCrLf}, StringSplitOptions.None)
            Dim headers = lines.Where(Function(l) l.StartsWith(" No")).ToList()
            Assert.Equal(2, headers.Count)
            Assert.Equal({"No", "M(i)", "Xf(i)", "T(i)", "d(i)", "X'f(i)", "P(i)", "Kp(i)", "X'(i)", "Y'(i)", "X(i)", "Y(i)"},
                         headers(0).Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
            ' Two dash rules per report give four in total.
            Assert.Equal(4, lines.Count(Function(l) l = New String("-"c, 141)))
            Assert.Equal(2, lines.Count(Function(l) l = "SUM :" & vbTab))
            ' Each expected line is the 12 cells of a fraction row, each followed by a tab, so it
            ' has exactly 12 tabs; the SUM row carries its label and a single tab.
            Dim rows = Enumerable.Range(0, 10).Select(Function(r) String.Concat(Enumerable.Range(0, 12).Select(Function(c) CStr(Cell(form, r, c)) & vbTab))).ToList()
            Assert.Equal(rows.Concat(rows), lines.Where(Function(l) l.Count(Function(ch) ch = vbTab) = 12))
        End Using
    End Sub

End Class
