''' <summary>
''' Lets the user set how many places are paid, an extra prize amount and a rake, and shows each
''' place's payout against the prize pool. On load it totals the pool from each player's buy-in,
''' rebuy and add-on flags, adds one prize panel per place through ClassPayoutArray, and fills the
''' panels from the shared Prizes array. Changing the place count adds or removes panels. Changing
''' the extras or the rake passes a new net pool to the array and recalculates, and the array
''' reports its totals back through GotTotal. On closing, the settings, prize values and window
''' position are written back to shared variables.
''' </summary>
Public Class FormPayout

#Region "Variables"

    'MyControlArray is used to save them individually so they can be accessible

    Private TempNumPrizes As Integer
    ''' <summary>
    ''' Added to only in Load. The net pool used everywhere is this plus extra prizes minus rake,
    ''' e.g. a 200 pool with 50 extra and 30 rake gives 220.
    ''' </summary>
    Private TotalPrizePool As Integer = 0
    Private WithEvents MyControlArray As ClassPayoutArray

#End Region

    Public Sub New()
        InitializeComponent()
        ' Created after InitializeComponent so that PanelScroll already exists when it is handed
        ' over.
        MyControlArray = New ClassPayoutArray(PanelScroll)
    End Sub

#Region "On Form"

    Private Sub FormPayout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For Each thing In Me.Controls
            If TypeName(thing) = "Label" Then thing.ForeColor = LabelColor
        Next
        For Each thing In Me.SamplePanel.Controls
            If TypeName(thing) = "Label" Then thing.ForeColor = LabelColor
        Next
        Me.SamplePanel.BackColor = BackgroundColor
        Me.PanelScroll.BackColor = BackgroundColor
        Me.PanelScrollHolder.BackColor = BackgroundColor
        Me.BackColor = BackgroundColor
        Me.Left = WindowPayoutLeft
        Me.Top = WindowPayoutTop
        Me.Height = WindowPayoutHeight 'No need for width

        'For calculating prizepool
        For i = 0 To NumPlayers - 1
            If Players(i).Buyin = True Then TotalPrizePool += BuyinDollar
            If Players(i).Rebuy = True Then TotalPrizePool += RebuyDollar
            If Players(i).Addon = True Then TotalPrizePool += AddonDollar
        Next

        'Set Controls
        TextBoxPrizePool.Text = "$" & TotalPrizePool
        UpDownAdditionalPrizes.Value = AdditionalPrizes
        UpDownRake.Value = Rake
        TempNumPrizes = NumPrizes
        UDPrizeNum.Value = TempNumPrizes
        ' Attached only after the saved count is assigned, so that assignment adds no panels and
        ' the loop below does not create duplicates.
        AddHandler UDPrizeNum.ValueChanged, AddressOf UDPrizeNum_ValueChanged

        ' Prizes must hold at least NumPrizes entries for this loop.
        For i = 0 To TempNumPrizes - 1
            MyControlArray.AddNewPrizePanel(SamplePanel)
            MyControlArray.SetValue(i, Prizes(i))
        Next
        SetupScrollBox()
        ' The net pool is set once all panels exist, so the first calculation covers every place.
        MyControlArray.PrizePool = TotalPrizePool + UpDownAdditionalPrizes.Value - UpDownRake.Value

        MyControlArray.CalcAllPayouts()
    End Sub

#End Region

    'Add and subtract prizes?
    Private Sub UDPrizeNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If UDPrizeNum.Value > TempNumPrizes Then
            ' TempNumPrizes tracks how many panels exist, so only the new places get panels. Going
            ' from 3 to 5 adds panels 3 and 4.
            For i = TempNumPrizes To UDPrizeNum.Value - 1
                MyControlArray.AddNewPrizePanel(SamplePanel)
            Next
            TempNumPrizes = UDPrizeNum.Value
        End If
        If UDPrizeNum.Value < TempNumPrizes Then
            ' Going from 5 to 3 calls Remove twice.
            For i = UDPrizeNum.Value To TempNumPrizes - 1
                MyControlArray.Remove()
            Next
            TempNumPrizes = UDPrizeNum.Value
        End If
        SetupScrollBox()
    End Sub

    Private Sub MyControlArray_GotTotal(ByVal GrandTotalVal As Integer, ByVal TotalPercent As Integer) Handles MyControlArray.GotTotal
        TextBoxTotalPercent.Text = TotalPercent & "%"
        TextBoxTotalPayout.Text = "$" & GrandTotalVal
        ' The payout box turns green only when the grand total matches the net pool exactly, and
        ' red when it is over or under.
        If GrandTotalVal = TotalPrizePool + UpDownAdditionalPrizes.Value - UpDownRake.Value Then
            TextBoxTotalPayout.BackColor = Color.LightGreen
        End If
        If GrandTotalVal > TotalPrizePool + UpDownAdditionalPrizes.Value - UpDownRake.Value Then
            TextBoxTotalPayout.BackColor = Color.Red
        End If
        If GrandTotalVal < TotalPrizePool + UpDownAdditionalPrizes.Value - UpDownRake.Value Then
            TextBoxTotalPayout.BackColor = Color.Red
        End If
    End Sub

    Private Sub SetupScrollBox()
        ' Each prize row takes 26 pixels, so 4 places make a 104-pixel panel and scroll maximum.
        PanelScroll.Height = UDPrizeNum.Value * 26
        VScrollBar.Maximum = PanelScroll.Height
    End Sub

    Private Sub UpDownAdditionalPrizes_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpDownAdditionalPrizes.ValueChanged
        MyControlArray.PrizePool = TotalPrizePool + UpDownAdditionalPrizes.Value - UpDownRake.Value
        MyControlArray.CalcAllPayouts()
    End Sub

    Private Sub UpDownRake_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpDownRake.ValueChanged
        MyControlArray.PrizePool = TotalPrizePool + UpDownAdditionalPrizes.Value - UpDownRake.Value
        MyControlArray.CalcAllPayouts()
    End Sub

    Private Sub VScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar.Scroll
        ' The bar's value is negated, so the panel moves up as the bar moves down.
        PanelScroll.Top = VScrollBar.Value * -1
    End Sub

    Private Sub FormPayout_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        SetupScrollBox()
        Me.Refresh()
    End Sub

    Private Sub FormPayout_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        NumPrizes = TempNumPrizes
        AdditionalPrizes = UpDownAdditionalPrizes.Value
        Rake = UpDownRake.Value
        ' This gives NumPrizes plus one slots, and the loop fills the first NumPrizes of them.
        ReDim Prizes(0 To NumPrizes)
        For i As Integer = 0 To TempNumPrizes - 1
            Prizes(i) = MyControlArray.GetValue(i)
        Next

        ' The window position and height are kept so the next opening restores them. Width is not
        ' stored.
        WindowPayoutLeft = Me.Left
        WindowPayoutTop = Me.Top
        WindowPayoutHeight = Me.Height
    End Sub

End Class
