<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_Calculation_of_boiling_point_of_oil_fractions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle135 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle133 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle136 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle137 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle138 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle139 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle140 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle141 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle142 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle143 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_T_of_feeding_zone = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_Components_N = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.N = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XFi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.di = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X_Fi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kpi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.X_i = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Y_i = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Xi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Yi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_Pressure_System = New System.Windows.Forms.TextBox()
        Me.Button_Calculate = New System.Windows.Forms.Button()
        Me.Button_Data = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button_Print_in_file = New System.Windows.Forms.Button()
        Me.TextBox_Path = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_Begin_T = New System.Windows.Forms.TextBox()
        Me.TextBox_End_T = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(182, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Calculation Of Flash Evaporation For Petroleum Fractions"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(277, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "2. Input Temperature of composition in Feeding zone (T) :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 39)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "1. Input number of components in Composition (i) : "
        '
        'TextBox_T_of_feeding_zone
        '
        Me.TextBox_T_of_feeding_zone.Location = New System.Drawing.Point(292, 66)
        Me.TextBox_T_of_feeding_zone.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_T_of_feeding_zone.Name = "TextBox_T_of_feeding_zone"
        Me.TextBox_T_of_feeding_zone.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_T_of_feeding_zone.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(343, 69)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = ", *C"
        '
        'TextBox_Components_N
        '
        Me.TextBox_Components_N.Location = New System.Drawing.Point(292, 36)
        Me.TextBox_Components_N.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_Components_N.Name = "TextBox_Components_N"
        Me.TextBox_Components_N.Size = New System.Drawing.Size(29, 20)
        Me.TextBox_Components_N.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 112)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(353, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "4. Input Molecular mass of a component in composition M(i) - (∑M(i)=1.00)"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle135.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle135.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle135.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle135.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle135.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle135.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle135.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle135
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.N, Me.Mi, Me.XFi, Me.Ti, Me.di, Me.X_Fi, Me.Pi, Me.Kpi, Me.X_i, Me.Y_i, Me.Xi, Me.Yi})
        Me.DataGridView1.Location = New System.Drawing.Point(11, 202)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(741, 292)
        Me.DataGridView1.TabIndex = 10
        '
        'N
        '
        Me.N.DataPropertyName = "MyDatabase#1"
        DataGridViewCellStyle130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle130.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle130.NullValue = Nothing
        Me.N.DefaultCellStyle = DataGridViewCellStyle130
        Me.N.HeaderText = "N"
        Me.N.Name = "N"
        Me.N.ReadOnly = True
        Me.N.ToolTipText = "Number of Components"
        Me.N.Width = 50
        '
        'Mi
        '
        DataGridViewCellStyle131.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Mi.DefaultCellStyle = DataGridViewCellStyle131
        Me.Mi.HeaderText = "M(i)"
        Me.Mi.Name = "Mi"
        Me.Mi.ToolTipText = "Molecular Mass"
        Me.Mi.Width = 70
        '
        'XFi
        '
        DataGridViewCellStyle132.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle132.Format = "N4"
        DataGridViewCellStyle132.NullValue = Nothing
        Me.XFi.DefaultCellStyle = DataGridViewCellStyle132
        Me.XFi.HeaderText = "Xf(i)"
        Me.XFi.Name = "XFi"
        Me.XFi.ToolTipText = "Mass Fraction"
        Me.XFi.Width = 60
        '
        'Ti
        '
        DataGridViewCellStyle133.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Ti.DefaultCellStyle = DataGridViewCellStyle133
        Me.Ti.HeaderText = "T(i)"
        Me.Ti.Name = "Ti"
        Me.Ti.ToolTipText = "Aver. Boiling Temperature "
        Me.Ti.Width = 50
        '
        'di
        '
        DataGridViewCellStyle136.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle136.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle136.Format = "N4"
        DataGridViewCellStyle136.NullValue = Nothing
        Me.di.DefaultCellStyle = DataGridViewCellStyle136
        Me.di.HeaderText = "d(i)"
        Me.di.Name = "di"
        Me.di.ToolTipText = "Density of Fractions"
        Me.di.Width = 60
        '
        'X_Fi
        '
        DataGridViewCellStyle137.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle137.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle137.Format = "N4"
        DataGridViewCellStyle137.NullValue = Nothing
        Me.X_Fi.DefaultCellStyle = DataGridViewCellStyle137
        Me.X_Fi.HeaderText = "X' f(i)"
        Me.X_Fi.Name = "X_Fi"
        Me.X_Fi.ReadOnly = True
        Me.X_Fi.ToolTipText = "Mole Fraction"
        Me.X_Fi.Width = 80
        '
        'Pi
        '
        DataGridViewCellStyle138.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle138.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle138.NullValue = Nothing
        Me.Pi.DefaultCellStyle = DataGridViewCellStyle138
        Me.Pi.HeaderText = "P(i)"
        Me.Pi.Name = "Pi"
        Me.Pi.ReadOnly = True
        Me.Pi.ToolTipText = "Saturated Vapor Pressure"
        Me.Pi.Width = 60
        '
        'Kpi
        '
        DataGridViewCellStyle139.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle139.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle139.Format = "N4"
        DataGridViewCellStyle139.NullValue = Nothing
        Me.Kpi.DefaultCellStyle = DataGridViewCellStyle139
        Me.Kpi.HeaderText = "Kp(i)"
        Me.Kpi.Name = "Kpi"
        Me.Kpi.ReadOnly = True
        Me.Kpi.ToolTipText = "Constant of Phase Equilibrium"
        Me.Kpi.Width = 60
        '
        'X_i
        '
        DataGridViewCellStyle140.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle140.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle140.Format = "N4"
        DataGridViewCellStyle140.NullValue = Nothing
        Me.X_i.DefaultCellStyle = DataGridViewCellStyle140
        Me.X_i.HeaderText = "X'(i)"
        Me.X_i.Name = "X_i"
        Me.X_i.ReadOnly = True
        Me.X_i.ToolTipText = "Mole Fraction of Component in Liquid"
        Me.X_i.Width = 60
        '
        'Y_i
        '
        DataGridViewCellStyle141.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle141.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle141.Format = "N4"
        DataGridViewCellStyle141.NullValue = Nothing
        Me.Y_i.DefaultCellStyle = DataGridViewCellStyle141
        Me.Y_i.HeaderText = "Y'(i)"
        Me.Y_i.Name = "Y_i"
        Me.Y_i.ReadOnly = True
        Me.Y_i.ToolTipText = "Mole Fraction of Component in Vapour"
        Me.Y_i.Width = 60
        '
        'Xi
        '
        DataGridViewCellStyle142.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle142.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle142.Format = "N4"
        DataGridViewCellStyle142.NullValue = Nothing
        Me.Xi.DefaultCellStyle = DataGridViewCellStyle142
        Me.Xi.HeaderText = "X(i)"
        Me.Xi.Name = "Xi"
        Me.Xi.ReadOnly = True
        Me.Xi.ToolTipText = "Mass Fraction of Component in Liquid"
        Me.Xi.Width = 60
        '
        'Yi
        '
        DataGridViewCellStyle143.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle143.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle143.Format = "N4"
        DataGridViewCellStyle143.NullValue = Nothing
        Me.Yi.DefaultCellStyle = DataGridViewCellStyle143
        Me.Yi.HeaderText = "Y(i)"
        Me.Yi.Name = "Yi"
        Me.Yi.ReadOnly = True
        Me.Yi.ToolTipText = "Mass Fraction of Component in Vapour"
        Me.Yi.Width = 60
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 154)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(278, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "6. Input aver. boiling temperature for each component T(i)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 132)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(274, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "5. Input Mass Fraction of component in composition, Xf(i)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 92)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(146, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "3. Input presure in system, Pa"
        '
        'TextBox_Pressure_System
        '
        Me.TextBox_Pressure_System.Location = New System.Drawing.Point(269, 89)
        Me.TextBox_Pressure_System.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_Pressure_System.Name = "TextBox_Pressure_System"
        Me.TextBox_Pressure_System.Size = New System.Drawing.Size(70, 20)
        Me.TextBox_Pressure_System.TabIndex = 3
        '
        'Button_Calculate
        '
        Me.Button_Calculate.BackColor = System.Drawing.Color.OrangeRed
        Me.Button_Calculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Calculate.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button_Calculate.Location = New System.Drawing.Point(430, 79)
        Me.Button_Calculate.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_Calculate.Name = "Button_Calculate"
        Me.Button_Calculate.Size = New System.Drawing.Size(90, 46)
        Me.Button_Calculate.TabIndex = 9
        Me.Button_Calculate.Text = "&Calculate"
        Me.Button_Calculate.UseVisualStyleBackColor = False
        '
        'Button_Data
        '
        Me.Button_Data.BackColor = System.Drawing.Color.OrangeRed
        Me.Button_Data.ForeColor = System.Drawing.Color.White
        Me.Button_Data.Location = New System.Drawing.Point(414, 36)
        Me.Button_Data.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_Data.Name = "Button_Data"
        Me.Button_Data.Size = New System.Drawing.Size(128, 26)
        Me.Button_Data.TabIndex = 6
        Me.Button_Data.Text = "&Load Example Data"
        Me.Button_Data.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 177)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(151, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "7. Input Density of fraction, d(i)"
        '
        'Button_Print_in_file
        '
        Me.Button_Print_in_file.BackColor = System.Drawing.Color.DarkSalmon
        Me.Button_Print_in_file.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Print_in_file.Location = New System.Drawing.Point(398, 142)
        Me.Button_Print_in_file.Name = "Button_Print_in_file"
        Me.Button_Print_in_file.Size = New System.Drawing.Size(144, 25)
        Me.Button_Print_in_file.TabIndex = 8
        Me.Button_Print_in_file.Text = "&Print results in text file"
        Me.Button_Print_in_file.UseVisualStyleBackColor = False
        '
        'TextBox_Path
        '
        Me.TextBox_Path.Location = New System.Drawing.Point(548, 145)
        Me.TextBox_Path.Name = "TextBox_Path"
        Me.TextBox_Path.Size = New System.Drawing.Size(189, 20)
        Me.TextBox_Path.TabIndex = 23
        Me.TextBox_Path.Text = "C:\Flash_Evaporation.txt"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(569, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(169, 15)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Mixture Boiling Temperatures"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(575, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Begin :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(575, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "End :"
        '
        'TextBox_Begin_T
        '
        Me.TextBox_Begin_T.BackColor = System.Drawing.Color.Silver
        Me.TextBox_Begin_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Begin_T.Location = New System.Drawing.Point(621, 65)
        Me.TextBox_Begin_T.Name = "TextBox_Begin_T"
        Me.TextBox_Begin_T.Size = New System.Drawing.Size(52, 21)
        Me.TextBox_Begin_T.TabIndex = 27
        '
        'TextBox_End_T
        '
        Me.TextBox_End_T.BackColor = System.Drawing.Color.Silver
        Me.TextBox_End_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_End_T.Location = New System.Drawing.Point(621, 95)
        Me.TextBox_End_T.Name = "TextBox_End_T"
        Me.TextBox_End_T.Size = New System.Drawing.Size(52, 21)
        Me.TextBox_End_T.TabIndex = 28
        '
        'Form2_Calculation_of_boiling_point_of_oil_fractions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 505)
        Me.Controls.Add(Me.TextBox_End_T)
        Me.Controls.Add(Me.TextBox_Begin_T)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox_Path)
        Me.Controls.Add(Me.Button_Print_in_file)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button_Data)
        Me.Controls.Add(Me.Button_Calculate)
        Me.Controls.Add(Me.TextBox_Pressure_System)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox_Components_N)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox_T_of_feeding_zone)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form2_Calculation_of_boiling_point_of_oil_fractions"
        Me.Text = "Calculation of flash evaporation for Petroleum fractions v.1.0.0.1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_T_of_feeding_zone As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Components_N As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Pressure_System As System.Windows.Forms.TextBox
    Friend WithEvents Button_Calculate As System.Windows.Forms.Button
    Friend WithEvents Button_Data As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button_Print_in_file As System.Windows.Forms.Button
    Friend WithEvents TextBox_Path As System.Windows.Forms.TextBox
    Friend WithEvents N As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents XFi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents di As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents X_Fi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kpi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents X_i As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Y_i As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Xi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Yi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Begin_T As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_End_T As System.Windows.Forms.TextBox
End Class
