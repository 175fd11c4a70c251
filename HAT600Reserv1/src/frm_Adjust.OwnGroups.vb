Partial Public Class frm_Adjust
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button

    ' The temperature sensor group (offset 18) that only this part's page has, laid out as the battery group.
    Private Sub InitializeOwnGroups()
        ' Copying from GroupBox5, Label38, NumericUpDown14, Button30, Button20 and Button19 means
        ' those controls must already exist before this runs. Each new child takes the Location of
        ' its battery-group counterpart.
        GroupBox6 = New GroupBox With {.Size = GroupBox5.Size, .Margin = GroupBox5.Margin, .Font = GroupBox5.Font}
        Label48 = New Label With {.AutoSize = True, .Location = Label38.Location}
        ' Allows -100.0 to 1000.0, shown to one decimal place.
        NumericUpDown19 = New NumericUpDown With {.Location = NumericUpDown14.Location, .Size = NumericUpDown14.Size, .DecimalPlaces = 1, .Maximum = 1000, .Minimum = -100}
        ' Button29, Button28 and Button27 take the places of the battery group's Set, Default and
        ' Set All buttons, matching the captions Linguister gives them.
        Button29 = New Button With {.Location = Button30.Location, .Size = Button30.Size}
        Button28 = New Button With {.Location = Button20.Location, .Size = Button20.Size}
        Button27 = New Button With {.Location = Button19.Location, .Size = Button19.Size}
        GroupBox6.Controls.AddRange(New Control() {Label48, NumericUpDown19, Button29, Button28, Button27})
        FlowLayoutPanel1.Controls.Add(GroupBox6)
        ' Taking the index GroupBox7 holds now puts GroupBox6 just before GroupBox7 in the flow
        ' order and moves GroupBox7 one place later.
        FlowLayoutPanel1.Controls.SetChildIndex(GroupBox6, FlowLayoutPanel1.Controls.IndexOf(GroupBox7))
    End Sub
End Class
