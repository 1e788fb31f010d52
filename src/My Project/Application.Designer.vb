Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Calculation_Rectification_Column.Form2_Calculation_of_boiling_point_of_oil_fractions
        End Sub
    End Class
End Namespace
