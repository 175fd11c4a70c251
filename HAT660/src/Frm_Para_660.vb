Imports NorleNix.Common

''' <summary>
''' The plainest form of a HAT660 configuration page that no file holds: one row per register it edits, top to bottom,
''' a ComboBox where a ParaSet table names the values, a text box for a description, else an EditConfig_ for the number.
''' Like the other pages: Load → Linguister + ReadValue; becoming visible → ReadValue if ReadValueFlag else WriteValue;
''' FormClosed → WriteValue. A row without a name is named by its register address.
''' </summary>
Public Class Frm_Para_660
    Inherits System.Windows.Forms.Form

    Private Class Row
        Public Block As BigConfig
        Public Index As Integer
        Public Names() As String
        Public Table()() As String
        Public Edit As NorleNix.EditConfig_
        Public Name As Label
        Public Box As ComboBox
    End Class
    Private ReadOnly Rows As New List(Of Row)
    Protected ReadOnly Panel1 As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}

    Public Sub New()
        Controls.Add(Panel1)
        ClientSize = New Size(720, 520)
    End Sub

    ''' <summary>A register of Block: Names = {C, TW, E} (Nothing: its address); Table = {C, TW, E} lists of its values.</summary>
    Protected Sub AddRow(ByVal Block As BigConfig, ByVal Index As Integer, Optional ByVal Names() As String = Nothing, Optional ByVal Table()() As String = Nothing)
        Dim r As New Row With {.Block = Block, .Index = Index, .Names = Names, .Table = Table}
        If Table Is Nothing Then
            r.Edit = New NorleNix.EditConfig_ With {.CNumMin = 0, .CNumMax = 65535, .CNumIncrement = 1}
            Panel1.Controls.Add(r.Edit)
        Else
            Dim p As New Panel With {.Size = New Size(675, 29)}
            r.Name = New Label With {.AutoSize = True, .Location = New Point(0, 6)}
            r.Box = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(200, 3), .Width = 260}
            p.Controls.AddRange({r.Name, r.Box})
            Panel1.Controls.Add(p)
        End If
        Rows.Add(r)
    End Sub
    ''' <summary>An editable text that is not a register (a description).</summary>
    Protected Sub AddText(ByVal Name As String, ByVal Box As TextBox)
        Dim p As New Panel With {.Size = New Size(675, 29)}
        p.Controls.Add(New Label With {.AutoSize = True, .Location = New Point(0, 6), .Text = Name})
        Box.SetBounds(200, 3, 260, 21)
        p.Controls.Add(Box)
        Panel1.Controls.Add(p)
    End Sub

    Protected Overridable Sub Linguister()
        For Each r In Rows
            Dim name As String = r.Block.Name & " [" & r.Block.ConfigList(r.Index).Address & "]"
            If r.Names IsNot Nothing Then name = Common_660.GetDisplayStr({r.Names(0)}, {r.Names(1)}, {r.Names(2)}, 0)
            If r.Table Is Nothing Then
                r.Edit.CName = name
            Else
                r.Name.Text = name
                Common_660.AddComboItem(r.Box, r.Table(0), r.Table(1), r.Table(2))
            End If
        Next
    End Sub
    Protected Overridable Sub ReadValue()
        For Each r In Rows
            Dim v As UShort = r.Block.ConfigList(r.Index).IndataValue
            If r.Table Is Nothing Then
                r.Edit.CValue = v
            Else
                r.Box.SelectedIndex = If(v < r.Box.Items.Count, v, -1)
            End If
        Next
    End Sub
    Protected Overridable Sub WriteValue()
        For Each r In Rows
            If r.Table Is Nothing Then
                r.Block.ConfigList(r.Index).IndataValue = r.Edit.CValue
            ElseIf r.Box.SelectedIndex >= 0 Then
                r.Block.ConfigList(r.Index).IndataValue = r.Box.SelectedIndex
            End If
        Next
    End Sub

    Private Sub Frm_Para_660_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub
    Private Sub Frm_Para_660_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged, Me.EnabledChanged
        If Not Me.Visible Then Exit Sub
        If ReadValueFlag Then ReadValue() Else WriteValue()
    End Sub
    Private Sub Frm_Para_660_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
End Class
