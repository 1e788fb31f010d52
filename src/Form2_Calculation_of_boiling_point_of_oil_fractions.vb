''' <summary>
''' Estimates the phase behaviour of an oil mixture entered row by row in a grid. It works out mole
''' fractions, component vapour pressures, equilibrium constants, the boiling range, the vapour
''' fraction at the feed temperature, and the liquid and vapour compositions. Typing a component
''' count builds the rows plus a trailing sum row, and the sample button fills them. The calculate
''' button then runs the numbered steps in order, each reading earlier results back from grid cells,
''' so the column layout (0 number, 1 M, 2 mass fraction, 3 T, 4 density, 5 mole fraction, 6 P, 7 K,
''' 8–11 phase fractions) is shared state. The print button appends the grid to a text file.
''' </summary>
Public Class Form2_Calculation_of_boiling_point_of_oil_fractions


    Private Sub Form2_Calculation_of_boiling_point_of_oil_fractions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Rebuilds the grid on every change of the count and clears any entered data. A numeric count
    ''' n adds n rows numbered from 1, then one row labelled "SUM :"; for "3", rows 0–2 hold 1–3 and
    ''' row 3 is the sum row. Non-numeric text leaves the grid empty, and Int truncates, so "3.7"
    ''' gives three rows.
    ''' </summary>
    Private Sub TextBox_Components_N_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Components_N.TextChanged
        DataGridView1.Rows.Clear()
        If IsNumeric(TextBox_Components_N.Text) Then
            Dim N1 As Integer = Int(TextBox_Components_N.Text) - 1
            For I = 0 To N1
                DataGridView1.Rows.Add()
                DataGridView1.Rows(I).Cells(0).Value = I + 1
            Next I
            DataGridView1.Rows.Add()
            DataGridView1.Rows(N1 + 1).Cells(0).Value = "SUM :"
        End If
    End Sub
    Private Sub Button_Calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Calculate.Click

#Region "It is step 3. Calculate mole fraction of components Xf(i) in composition "
        ' N is the index of the last component row; row N + 1 is the sum row that receives totals.
        Dim N As Integer = CInt(TextBox_Components_N.Text) - 1
        Dim MolecularMass(N) As Single
        Dim MassFraction(N) As Single
        Dim I As Integer
        Dim Sum_of_Mi As Single
        Dim Sum_X_Fi, A2 As Single
        Dim Xfi_New(N) As Single
        ' First pass: each row's mass fraction divided by its molecular mass is stored in column 8
        ' as a temporary and summed. The reciprocal of the sum is the mixture's average molecular
        ' mass. Example: M of 100 and 200 with mass fractions 0.5 each give 0.005 + 0.0025 =
        ' 0.0075, so the average is 133.3.
        For I = 0 To N
            MolecularMass(N) = CSng(DataGridView1.Rows(I).Cells(1).Value)
            MassFraction(N) = CSng(DataGridView1.Rows(I).Cells(2).Value)
            DataGridView1.Rows(I).Cells(8).Value = MassFraction(N) / MolecularMass(N)
            Sum_of_Mi = Sum_of_Mi + (MassFraction(N) / MolecularMass(N))
        Next
        Dim Molecular_mass As Single = 1 / Sum_of_Mi
        ' Second pass converts mass to mole fractions as x = Mavg / M(i) · w(i) into column 5.
        ' Continuing the example: 133.3 / 100 · 0.5 = 0.667 and 133.3 / 200 · 0.5 = 0.333. A2
        ' reaches 1 only when the mass fractions themselves sum to 1.
        For I = 0 To N
            MolecularMass(N) = CSng(DataGridView1.Rows(I).Cells(1).Value)
            MassFraction(N) = CSng(DataGridView1.Rows(I).Cells(2).Value)
            Sum_X_Fi = Sum_X_Fi + MassFraction(N)
            Xfi_New(N) = Molecular_mass / MolecularMass(N) * MassFraction(N)
            A2 = A2 + Xfi_New(N)
            DataGridView1.Rows(I).Cells(5).Value = Xfi_New(N)
        Next

        ' The sum row gets the average molecular mass, the total mass fraction and the total mole
        ' fraction.
        DataGridView1.Rows(N + 1).Cells(1).Value = Molecular_mass
        DataGridView1.Rows(N + 1).Cells(2).Value = Sum_X_Fi
        DataGridView1.Rows(N + 1).Cells(5).Value = A2
#End Region
#Region "It is step 4. Calculate saturated vapour pressure P(i) for each component i "
        Dim T_of_feeding_zone As Integer = CInt(TextBox_T_of_feeding_zone.Text)
        Dim Function_of_Ti(N), Temperature(N), Pi(N), C As Single

        ' C is the feed temperature's value of the same function of temperature in °C (plus 273)
        ' that is applied to each T(i) below; when the feed temperature equals T(i) the ratio C /
        ' Function_of_Ti is 1 and P(i) comes out as exactly 100000 Pa.
        C = (1250.0 / ((((T_of_feeding_zone + 273) ^ 2.0 + 108000.0) ^ 0.5) - 307.6)) - 1.0
        ' Each row's pressure is 100000 · exp(6.172 · (1 − C / f(T(i)))) in column 6. f falls as
        ' temperature rises and stays positive over the sample temperatures. Rows whose
        ' temperature is above the feed temperature therefore get pressures below 100000 Pa, and
        ' cooler rows get pressures above it.
        For I = 0 To N
            Temperature(N) = DataGridView1.Rows(I).Cells(3).Value
            Function_of_Ti(N) = (1250.0 / ((((Temperature(N) + 273) ^ 2.0 + 108000.0) ^ 0.5) - 307.6)) - 1.0
            Pi(N) = 10 ^ 5 * Math.Exp(6.172 * (1 - (C / Function_of_Ti(N))))
            DataGridView1.Rows(I).Cells(6).Value = Pi(N)
        Next
#End Region

#Region "It is step 5. Calculate constant of phase equilibrium Kp(i) = P(i) / P, P in pressure unit Pa  "
        ' K(i) = P(i) / system pressure, both in Pa, written to column 7; a zero pressure makes
        ' every K infinite.
        Dim Ki(N), Pressure As Single
        Pressure = CSng(TextBox_Pressure_System.Text)
        For I = 0 To N
            Pi(N) = CSng(DataGridView1.Rows(I).Cells(6).Value)
            Ki(N) = Pi(N) / Pressure
            DataGridView1.Rows(I).Cells(7).Value = Ki(N)
            Xfi_New(N) = CSng(DataGridView1.Rows(I).Cells(5).Value)
        Next
#End Region


#Region "Find the boiling range of the mixture: Begin and End  "
        ' Bubble-point scan: steps a trial temperature by one degree from the first row's
        ' temperature up to the last row's, recomputing every K at that temperature. The first
        ' step where the sum of K·x reaches 1 is written as the start temperature. Setting the
        ' counter to the upper bound ends the loop. The rows need ascending temperatures, and if 1
        ' is never reached the start box keeps its old text.
        Dim Temperature_Step As Integer
        Dim D9 As Single = 0
        Dim T_Begin_B As Integer = CInt(DataGridView1.Rows(0).Cells(3).Value)
        Dim T_End_T As Integer = CInt(DataGridView1.Rows(N).Cells(3).Value)
        For Temperature_Step = T_Begin_B To T_End_T
            T_of_feeding_zone = Temperature_Step
            C = (1250.0 / ((((T_of_feeding_zone + 273) ^ 2.0 + 108000.0) ^ 0.5) - 307.6)) - 1.0
            D9 = 0
            For I = 0 To N
                Temperature(N) = DataGridView1.Rows(I).Cells(3).Value
                Function_of_Ti(N) = (1250.0 / ((((Temperature(N) + 273) ^ 2.0 + 108000.0) ^ 0.5) - 307.6)) - 1.0
                Pi(N) = 10 ^ 5 * Math.Exp(6.172 * (1 - (C / Function_of_Ti(N))))
                Ki(N) = Pi(N) / Pressure
                Xfi_New(N) = CSng(DataGridView1.Rows(I).Cells(5).Value)
                D9 = D9 + (Ki(N) * Xfi_New(N))
            Next
            If D9 >= 1.0 Then Temperature_Step = T_End_T
            If D9 >= 1.0 Then TextBox_Begin_T.Text = T_of_feeding_zone
        Next
        Dim D10 As Single = 0
        T_Begin_B = CInt(DataGridView1.Rows(0).Cells(3).Value)
        T_End_T = CInt(DataGridView1.Rows(N).Cells(3).Value)
        ' Dew-point scan runs downward from the last row's temperature. Lowering the temperature
        ' shrinks K, so the sum of x / K grows; the first step where it reaches 1 becomes the end
        ' temperature.
        For Temperature_Step = T_End_T To T_Begin_B Step -1
            T_of_feeding_zone = Temperature_Step
            C = (1250.0 / ((((T_of_feeding_zone + 273) ^ 2.0 + 108000.0) ^ 0.5) - 307.6)) - 1.0
            D10 = 0
            For I = 0 To N
                Temperature(N) = DataGridView1.Rows(I).Cells(3).Value
                Function_of_Ti(N) = (1250.0 / ((((Temperature(N) + 273) ^ 2.0 + 108000.0) ^ 0.5) - 307.6)) - 1.0
                Pi(N) = 10 ^ 5 * Math.Exp(6.172 * (1 - (C / Function_of_Ti(N))))
                Ki(N) = Pi(N) / Pressure
                Xfi_New(N) = CSng(DataGridView1.Rows(I).Cells(5).Value)
                D10 = D10 + (Xfi_New(N) / Ki(N))
            Next
            If D10 >= 1.0 Then Temperature_Step = T_Begin_B
            If D10 >= 1.0 Then TextBox_End_T.Text = T_of_feeding_zone
        Next
#End Region
#Region "Show error if T_temp. it is low or high"
        ' Checks the entered feed temperature with the K values from column 7. A sum of K·x below
        ' 1 means the feed is below its bubble point; otherwise a sum of x / K below 1 means it is
        ' above its dew point. At most one message appears.
        D9 = 0
        For I = 0 To N
            Ki(N) = CSng(DataGridView1.Rows(I).Cells(7).Value)
            Xfi_New(N) = CSng(DataGridView1.Rows(I).Cells(5).Value)
            D9 = D9 + (Ki(N) * Xfi_New(N))
        Next
        If D9 < 1.0 Then
            MsgBox("Temperature of Composition in Feeding zone is too low. It must be increased")
        End If
        If D9 >= 1.0 Then
            D10 = 0
            For I = 0 To N
                Ki(N) = CSng(DataGridView1.Rows(I).Cells(7).Value)
                Xfi_New(N) = CSng(DataGridView1.Rows(I).Cells(5).Value)
                D10 = D10 + (Xfi_New(N) / Ki(N))
            Next
            If D10 < 1.0 Then
                MsgBox("Temperature of Composition in Feeding zone is too high. It must be reduced")
            End If
        End If

#End Region

#Region "It is Step 6: Determine the mole part of vapour phase by trial and error "
        Dim Molar_part_B, A, D, Trial_Molar_part As Single
        ' Scans the vapour fraction e from 0.01 to 0.99 in steps of 0.0001, summing x / (1 + e(K −
        ' 1)) over all rows. The first e whose sum lies strictly within 0.0001 of 1 is kept by
        ' setting the counter to 1.0, beyond the upper bound. If none qualifies, Molar_part_B
        ' keeps the last trial value, near 0.99.
        For Trial_Molar_part = 0.01 To 0.99 Step 0.0001
            Molar_part_B = Trial_Molar_part
            A = 0
            D = 0
            For I = 0 To N
                Ki(N) = CSng(DataGridView1.Rows(I).Cells(7).Value)
                Xfi_New(N) = CSng(DataGridView1.Rows(I).Cells(5).Value)
                A = Xfi_New(N) / (1 + (Molar_part_B * (Ki(N) - 1)))
                D = D + A
            Next
            If D > 0.9999 And D < 1.0001 Then
                Trial_Molar_part = 1.0
            End If
        Next
#End Region

#Region "It is Step 7: Calculate mole fraction of components in liquid X'(i) and in vapour Y'(i)"
        Dim X_Mole_Fraction_in_Liquid(N) As Single
        Dim A1 As Single = 0
        Dim Y_Mole_Fraction_in_Vapor(N) As Single
        Dim A3_Vapor As Single = 0

        ' With the chosen e, liquid mole fractions are x / (1 + e(K − 1)) in column 8, overwriting
        ' the step-3 temporary, and vapour fractions are K times that in column 9. Their sums go
        ' to the sum row.
        For I = 0 To N
            Xfi_New(N) = CSng(DataGridView1.Rows(I).Cells(5).Value)
            Ki(N) = CSng(DataGridView1.Rows(I).Cells(7).Value)
            X_Mole_Fraction_in_Liquid(N) = Xfi_New(N) / (1 + (Molar_part_B * (Ki(N) - 1)))
            DataGridView1.Rows(I).Cells(8).Value = X_Mole_Fraction_in_Liquid(N)
            A1 = A1 + X_Mole_Fraction_in_Liquid(N)
            Y_Mole_Fraction_in_Vapor(N) = (Ki(N) * Xfi_New(N)) / (1 + (Molar_part_B * (Ki(N) - 1)))
            DataGridView1.Rows(I).Cells(9).Value = Y_Mole_Fraction_in_Vapor(N)
            A3_Vapor = A3_Vapor + Y_Mole_Fraction_in_Vapor(N)
        Next

        DataGridView1.Rows(N + 1).Cells(8).Value = A1
        DataGridView1.Rows(N + 1).Cells(9).Value = A3_Vapor
#End Region

#Region "It is Step 8:  Calculate aver. molecular mass at : vapor M'  and liquid M'"
        ' Average molecular mass of each phase is the sum of M(i) times that phase's mole
        ' fraction, read back from columns 8 and 9.
        Dim Aver_Molecular_Mass_of_Vapor, Aver_Molecular_Mass_of_Liquid As Single
        For I = 0 To N
            MolecularMass(N) = CSng(DataGridView1.Rows(I).Cells(1).Value)
            X_Mole_Fraction_in_Liquid(N) = CSng(DataGridView1.Rows(I).Cells(8).Value)
            Y_Mole_Fraction_in_Vapor(N) = CSng(DataGridView1.Rows(I).Cells(9).Value)
            Aver_Molecular_Mass_of_Liquid = Aver_Molecular_Mass_of_Liquid + MolecularMass(N) * X_Mole_Fraction_in_Liquid(N)
            Aver_Molecular_Mass_of_Vapor = Aver_Molecular_Mass_of_Vapor + MolecularMass(N) * Y_Mole_Fraction_in_Vapor(N)
        Next
        I = CInt(Molecular_mass)
        Molecular_mass = Aver_Molecular_Mass_of_Vapor * Molar_part_B + Aver_Molecular_Mass_of_Liquid * (1 - Molar_part_B)
        If I <> CInt(Molecular_mass) Then
            MsgBox("Aver. Molec. Mass in Sum: " & I & "Aver. Molec. Mass new calculated is :" & Molecular_mass & "must be equel")
        End If
#End Region

#Region "It is Step 9: Calculate mass fraction of components in liquid X(i) and in vapour Y(i)"
        Dim Mass_Fraction_in_Liquid(N) As Single
        Dim Mass_Fraction_in_Vapor(N) As Single
        Dim Sum_Mass_Fraction_in_Liquid As Single = 0
        Dim Sum_Mass_Fraction_in_Vapor As Single = 0
        Dim Density_of_Fraction(N) As Single
        ' Mass fraction in each phase is M(i) / phase average M · phase mole fraction, written to
        ' columns 10 and 11, with totals in the sum row.
        For I = 0 To N
            MolecularMass(N) = CSng(DataGridView1.Rows(I).Cells(1).Value)
            X_Mole_Fraction_in_Liquid(N) = CSng(DataGridView1.Rows(I).Cells(8).Value)
            Y_Mole_Fraction_in_Vapor(N) = CSng(DataGridView1.Rows(I).Cells(9).Value)
            Mass_Fraction_in_Liquid(N) = MolecularMass(N) / Aver_Molecular_Mass_of_Liquid * X_Mole_Fraction_in_Liquid(N)
            Mass_Fraction_in_Vapor(N) = MolecularMass(N) / Aver_Molecular_Mass_of_Vapor * Y_Mole_Fraction_in_Vapor(N)
            DataGridView1.Rows(I).Cells(10).Value = Mass_Fraction_in_Liquid(N)
            DataGridView1.Rows(I).Cells(11).Value = Mass_Fraction_in_Vapor(N)
            Sum_Mass_Fraction_in_Liquid = Sum_Mass_Fraction_in_Liquid + Mass_Fraction_in_Liquid(N)
            Sum_Mass_Fraction_in_Vapor = Sum_Mass_Fraction_in_Vapor + Mass_Fraction_in_Vapor(N)
            Density_of_Fraction(N) = CSng(DataGridView1.Rows(I).Cells(4).Value)
        Next
        DataGridView1.Rows(N + 1).Cells(10).Value = Sum_Mass_Fraction_in_Liquid
        DataGridView1.Rows(N + 1).Cells(11).Value = Sum_Mass_Fraction_in_Vapor
#End Region

    End Sub

    ''' <summary>
    ''' Setting the count to "10" first fires the count handler, which builds ten component rows
    ''' plus the sum row, so rows 0–9 exist before they are filled. Feed temperature is 400 and
    ''' system pressure 17300 Pa.
    ''' </summary>
    Private Sub Button_Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Data.Click
        Dim MolecularMass() As Single = {233.0F, 262.0F, 302.0F, 346.0F, 391.0F, 440.0F, 500.0F, 573.0F, 650.0F, 705.0F}
        Dim MassFraction() As Single = {0.012F, 0.033F, 0.057F, 0.093F, 0.115F, 0.105F, 0.15F, 0.145F, 0.12F, 0.17F}
        Dim Temperature() As Single = {289.0F, 321.0F, 361.0F, 401.0F, 440.0F, 480.0F, 525.0F, 575.0F, 625.0F, 680.0F}
        Dim Density() As Single = {0.859F, 0.873F, 0.88F, 0.905F, 0.918F, 0.93F, 0.944F, 0.969F, 0.989F, 1.053F}

        TextBox_Components_N.Text = "10"
        TextBox_T_of_feeding_zone.Text = "400"
        TextBox_Pressure_System.Text = "17300"
        For I = 0 To 9
            DataGridView1.Rows(I).Cells(1).Value = MolecularMass(I)
            DataGridView1.Rows(I).Cells(2).Value = MassFraction(I)
            DataGridView1.Rows(I).Cells(3).Value = Temperature(I)
            DataGridView1.Rows(I).Cells(4).Value = Density(I)
        Next
    End Sub
    ''' <summary>
    ''' Appends to the path in TextBox_Path, with each WriteAllText call opening, appending and
    ''' closing the file. A header line and a dashed rule come first. Each row from 0 to Rows.Count
    ''' − 2 is then written as its twelve cells separated by tabs, so the final grid row is left
    ''' out. A closing rule and a bare "SUM :" label follow.
    ''' </summary>
    Private Sub Button_Print_in_file_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Print_in_file.Click
        Dim N1, I1 As Integer
        Dim A As String
        N1 = DataGridView1.Rows.Count - 1
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, (" No     M(i)    Xf(i)     T(i)          d(i)     X'f(i)          P(i)           Kp(i)     X'(i)          Y'(i)            X(i)           Y(i)"), True)
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, ("---------------------------------------------------------------------------------------------------------------------------------------------"), True)
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, vbCrLf, True)
        For I = 0 To N1 - 1
            For I1 = 0 To 11
                A = DataGridView1.Rows(I).Cells(I1).Value
                My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, (A), True)
                My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, vbTab, True)
            Next I1
            My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, vbCrLf, True)
        Next I
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, ("---------------------------------------------------------------------------------------------------------------------------------------------"), True)
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, ("SUM :"), True)
        My.Computer.FileSystem.WriteAllText(TextBox_Path.Text, vbTab, True)
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim contacts As New XElement(
"contacts",
    New XElement(
        "contact",
        New XElement(
            "name",
            "Sam Sample"),
        New XElement(
            "phone",
            New XAttribute(
                "type",
                "home"),
            "000-555-0100"),
        New XElement(
            "phone",
            New XAttribute(
                "type",
                "work"),
            "000-555-0101")
    )
)
        Console.WriteLine("Name: " & contacts.Descendants("name").Value)
        Dim phoneTypes As New XElement("phoneTypes",
                                       (From phone In contacts.Descendants("phone")
                                        Select New XElement("type", phone.@type)))
        Console.WriteLine(phoneTypes)
    End Sub


End Class
