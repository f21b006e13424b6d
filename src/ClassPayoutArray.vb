''' <summary>
''' Each element is a Panel for one paid place, kept in place order, so list index = place - 1. Rows
''' are found by their control names, not by position.
''' </summary>
Public Class ClassPayoutArray
    Inherits CollectionBase
    Private ReadOnly HostPanel As Panel
    ''' <summary>
    ''' Changing this does not refresh the displayed amounts; call CalcAllPayouts afterwards.
    ''' </summary>
    Public PrizePool As Integer
    Public Event GotTotal(ByVal GrandTotalValue As Integer, ByVal TotalPercent As Integer)

    Public Sub New(ByVal host As Panel)
        ' ==============================================================
        ' The class constructor sets the host for all panels created 
        ' to the panel specified in the argument.
        ' ==============================================================
        MyBase.New()
        Me.HostPanel = host
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As System.Windows.Forms.Panel
        Get
            Return CType(List.Item(Index), Panel)
        End Get
    End Property

    Public Sub PayoutPercentChangedHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Tag holds the 1-based place number, so subtract 1 to get the list index.
        CalcPayout(CType(sender, NumericUpDown).Tag - 1)
    End Sub

    Public Function GetGrandTotal() As Integer
        ' ==============================================================
        ' This function returns the total prize money value of all 
        ' the payout panels combined, in integer dollars.
        ' ==============================================================

        Dim Sum As Decimal = 0

        For idx As Integer = 0 To List.Count - 1
            ' Each row is rounded to cents before summing, so the total matches the displayed
            ' amounts. For example, 33% of 999 gives 329.67.
            Sum += Math.Round(CType(List.Item(idx).Controls.Item(List.Item(idx).Controls.IndexOfKey("UDPercent")), NumericUpDown).Value / 100 * PrizePool, _
           2)
        Next
        ' CInt rounds half to even, so a sum of 2.5 becomes 2.
        Return CInt(Sum)
    End Function

    Public Function GetPercentTotal() As Integer
        ' ==============================================================
        ' This function returns the total value of all the 
        ' payout percentages combined, in integer percent.
        ' ==============================================================

        Dim Sum As Integer = 0

        For idx As Integer = 0 To List.Count - 1
            Sum += CType(List.Item(idx).Controls.Item(List.Item(idx).Controls.IndexOfKey("UDPercent")), NumericUpDown).Value
        Next
        Return Sum
    End Function

    Public Sub CalcPayout(ByVal index As Integer)
        ' ==============================================================
        ' This subroutine calculates the prize money amount
        ' based on the payout percentage name of the payout panel. The
        ' amount is calculated by reading the percentage value of the
        ' UDPercents contorl on a single payout panel from the collection,
        ' and applying it to the prize pool value.
        ' ==============================================================

        CType(List.Item(index).Controls.Item(List.Item(index).Controls.IndexOfKey("TextBoxPrize")), TextBox).Text = "$" & Format(Math.Round(CType(List.Item(index).Controls.Item(List.Item(index).Controls.IndexOfKey("UDPercent")), NumericUpDown).Value / 100 * PrizePool, 2), "0.00")
        ' Raised once per row, so CalcAllPayouts raises it once for every panel.
        RaiseEvent GotTotal(GetGrandTotal(), GetPercentTotal())
    End Sub

    Public Sub CalcAllPayouts()
        ' ==============================================================
        ' This subroutine calculates the prize money amount
        ' for all the panels in the collection.
        ' ==============================================================

        For idx As Integer = 0 To List.Count - 1
            CalcPayout(idx)
        Next
    End Sub


    Public Function GetValue(ByVal index As Integer) As Integer
        Return CType(List.Item(index).Controls.Item(List.Item(index).Controls.IndexOfKey("UDPercent")), NumericUpDown).Value
    End Function

    Public Sub SetValue(ByVal index As Integer, ByVal val As Integer)
        CType(List.Item(index).Controls.Item(List.Item(index).Controls.IndexOfKey("UDPercent")), NumericUpDown).Value = val
        ' Assigning an unchanged value raises no ValueChanged, so recalculate here explicitly.
        CalcPayout(index)

    End Sub

    'without a corresponding Remove event in this class, 
    'payoutarray propogates empty slots in the panels, leading to errors
    'when this payout array still thinks it has a value
    Public Sub Remove()
        ' On an empty collection nothing is removed, but totals are still reported, as zeros.
        If Count > 0 Then
            ' Detach from the host before RemoveAt, while Count - 1 still refers to the last
            ' panel.
            HostPanel.Controls.Remove(Me.Item(Count - 1))
            Me.Item(Count - 1).Dispose()
            List.RemoveAt(Count - 1)
        End If
        RaiseEvent GotTotal(GetGrandTotal(), GetPercentTotal())

    End Sub


    Public Function AddNewPrizePanel(ByVal SamplePanel As Panel) As Panel
        ' ==============================================================
        ' This subroutine creates a new payout panel object, and 
        ' sets its properties based on the properties of SamplePanel.
        ' New payout percent and prize value controls are created
        ' as well as labels for the prize number and the percent sign.
        ' All properties of these controls is set based on the sample
        ' panel controls.
        ' ==============================================================

        Dim newPanel As New Panel
        Dim newLabelNum As New Label
        Dim newLabelPercent As New Label

        Dim newUDPercent As New NumericUpDown
        Dim newTextBoxPrize As New TextBox

        ' Add panel and controls to the collection
        List.Add(newPanel)
        ' The panel is already in List here, so Count includes it from this point on.
        HostPanel.Controls.Add(newPanel)
        newPanel.Controls.Add(newUDPercent)
        newPanel.Controls.Add(newTextBoxPrize)
        newPanel.Controls.Add(newLabelNum)
        newPanel.Controls.Add(newLabelPercent)

        newPanel.Left = SamplePanel.Left
        newPanel.Width = SamplePanel.Width
        newPanel.Height = SamplePanel.Height
        newPanel.BackColor = SamplePanel.BackColor
        ' Rows are stacked 26 pixels apart; the third row sits at Top = 52.
        newPanel.Top = (Count - 1) * 26
        newPanel.Tag = Count
        newPanel.Visible = True


        ' Format controls on the new panel to match those of the sample panel
        For Each control As System.Windows.Forms.Control In SamplePanel.Controls

            If control.Name Is "SampleUDPercent" Then
                ' Minimum and Maximum are copied before Value, because NumericUpDown throws if
                ' Value falls outside the range.
                newUDPercent.Minimum = CType(control, NumericUpDown).Minimum
                newUDPercent.Maximum = CType(control, NumericUpDown).Maximum
                ' Value is set before the ValueChanged handler is attached. This keeps CalcPayout
                ' from running while the controls still lack the names it looks up.
                newUDPercent.Value = CType(control, NumericUpDown).Value
                newUDPercent.Location = control.Location
                newUDPercent.Size = control.Size
                newUDPercent.Font = control.Font
                ' add an event handler to call CalcPayout when value is changed
                AddHandler newUDPercent.ValueChanged, AddressOf PayoutPercentChangedHandler
            End If

            If control.Name Is "SampleTextBoxPrize" Then
                newTextBoxPrize.TextAlign = CType(control, TextBox).TextAlign
                newTextBoxPrize.ForeColor = control.ForeColor
                newTextBoxPrize.BackColor = control.BackColor
                newTextBoxPrize.Location = control.Location
                newTextBoxPrize.Size = control.Size
                newTextBoxPrize.Font = control.Font
                newTextBoxPrize.Text = control.Text
            End If

            If control.Name Is "SampleLabelNum" Then
                newLabelNum.Text = Count.ToString
                newLabelNum.ForeColor = control.ForeColor
                newLabelNum.Location = control.Location
                newLabelNum.Size = control.Size
                newLabelNum.Font = control.Font
                newLabelNum.TextAlign = CType(control, Label).TextAlign
            End If

            If control.Name Is "SampleLabel2" Then
                newLabelPercent.Text = control.Text
                newLabelPercent.ForeColor = control.ForeColor
                newLabelPercent.Location = control.Location
                newLabelPercent.Size = control.Size
                newLabelPercent.Font = control.Font
                newLabelPercent.TextAlign = CType(control, Label).TextAlign
            End If

        Next

        ' change payout percent name tag to match place number
        newUDPercent.Tag = Count
        ' These names are the keys every IndexOfKey lookup depends on; renaming them breaks those
        ' lookups.
        newUDPercent.Name = "UDPercent"
        newTextBoxPrize.Tag = Count
        newTextBoxPrize.Name = "TextBoxPrize"
        newLabelNum.Tag = Count
        newLabelNum.Name = "LabelNum"
        newLabelPercent.Tag = Count
        newLabelPercent.Name = "Label2"

        ' The new row's percentage counts in the totals, but its prize text stays copied from the
        ' sample until CalcPayout runs for it.
        RaiseEvent GotTotal(GetGrandTotal(), GetPercentTotal())

        Return newPanel

    End Function

End Class
