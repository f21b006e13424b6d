''' <summary>
''' Lets the user edit the chips kept in DataUnit. On Load, each chip's value, amount and picture is
''' copied into a ClassChipArray of panels inside SamplePanel. udChipNum then grows or shrinks that
''' array, and on closing the panels are written back before the main form reloads its chip images.
''' TempNumChips is the shared count of panels shown, and GotTotal from the array fills the grand
''' total box.
''' </summary>
Public Class FormChips
    Private WithEvents MyControlArray As ClassChipArray
    ''' <summary>
    ''' Number of panels currently in MyControlArray. The ValueChanged handler compares the new
    ''' udChipNum value against it to work out how many panels to add or remove.
    ''' </summary>
    Private TempNumChips As Integer

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        MyControlArray = New ClassChipArray(Me)
    End Sub

    Private Sub FormChips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Cntrl As Object
        For Each Cntrl In Me.Controls
            If TypeName(Cntrl) = "Label" Then
                Cntrl.ForeColor = DataUnit.LabelColor
            End If
        Next
        For Each Cntrl In SamplePanel.Controls
            If TypeName(Cntrl) = "Label" Then
                Cntrl.ForeColor = DataUnit.LabelColor
            End If
        Next

        Me.BackColor = DataUnit.BackgroundColor
        Me.Left = DataUnit.WindowChipsLeft
        Me.Top = DataUnit.WindowChipsTop
        TempNumChips = DataUnit.NumChips
        udChipNum.Value = TempNumChips
        Dim i As Integer
        ' The handler is attached only after udChipNum.Value is set from the saved count, so that
        ' assignment adds no panels before the loop below fills the array.
        AddHandler udChipNum.ValueChanged, AddressOf udChipNum_ValueChanged


        ' Clearing first keeps panel indices 0 to TempNumChips-1 aligned with DataUnit.Chips.
        MyControlArray.Clear()
        For i = 0 To TempNumChips - 1
            MyControlArray.AddNewChipPanel(SamplePanel)
            MyControlArray.SetValue(i, DataUnit.Chips(i).Value)
            MyControlArray.SetAmount(i, DataUnit.Chips(i).Amount)
            MyControlArray.SetPic(i, DataUnit.Chips(i).Pic)
        Next

        ' For example, 3 chips give 70 + 330 = 400 pixels.
        Me.Width = 70 + (udChipNum.Value * 110)

    End Sub

    Private Sub udChipNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Decimal
        If udChipNum.Value > TempNumChips Then
            ' i is Decimal to match udChipNum.Value. Going from 3 to 5 runs i = 3 and 4, appending
            ' two panels.
            For i = TempNumChips To udChipNum.Value - 1

                MyControlArray.AddNewChipPanel(SamplePanel)
            Next
            TempNumChips = udChipNum.Value
        End If
        If udChipNum.Value < TempNumChips Then
            ' Remove takes no index, so going from 5 to 3 simply calls it twice.
            For i = udChipNum.Value To TempNumChips - 1
                MyControlArray.Remove()
            Next
            TempNumChips = udChipNum.Value
        End If

        If TempNumChips >= 1 Then
            ' The limits are cleared first because Width is clamped to MinimumSize and
            ' MaximumSize; the new width is then pinned as both limits. One chip keeps the width
            ' of two, which the grand total needs, as the form's own minimum gives it on Load.
            Me.MinimumSize = New Size(0, 0)
            Me.MaximumSize = New Size(3000, 3000)
            ' For example, 1 chip gives 70 + 2 × 110 = 290 pixels.
            Me.Width = 70 + (Math.Max(udChipNum.Value, 2) * 110)
            Me.MinimumSize = New Size(Me.Width, Me.Height)
            Me.MaximumSize = New Size(Me.Width, Me.Height)
        End If

    End Sub

    Private Sub MyControlArray_GotTotal(ByVal GrandTotalVal As Integer) Handles MyControlArray.GotTotal
        TextBoxGrandTotal.Text = "$" & GrandTotalVal
    End Sub

    Private Sub FormChips_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Integer
        DataUnit.NumChips = TempNumChips
        ' Only the first TempNumChips entries are overwritten, so later entries keep their old
        ' data.
        For i = 0 To TempNumChips - 1
            DataUnit.Chips(i).Value = MyControlArray.GetValue(i)
            DataUnit.Chips(i).Amount = MyControlArray.GetAmount(i)
            DataUnit.Chips(i).Pic = MyControlArray.GetPic(i)
        Next
        DataUnit.WindowChipsLeft = Me.Left
        DataUnit.WindowChipsTop = Me.Top


        FormMain.LoadChipImages()
    End Sub

End Class
