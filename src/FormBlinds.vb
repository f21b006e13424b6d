''' <summary>
''' Lets the user edit the tournament setup kept in DataUnit: timers, buy-in, rebuy and add-on
''' values, and a variable list of blind levels shown as panels managed by MyControlArray. Load
''' copies DataUnit into the controls, applies the saved colours and window position, and builds one
''' panel per stored level. Each up-down writes its own value back when it validates, while the
''' level panels are copied back as a whole by RememberInfo when the form closes or a report is
''' built. The scroll panel's height is recomputed whenever the panel count changes or the form is
''' resized, and closing saves everything and asks FormMain to refresh its level setup.
''' </summary>
Public Class FormBlinds

    ''' <summary>
    ''' Declared WithEvents so that MyControlArray_BlindNumChange can handle its BlindNumChange
    ''' event.
    ''' </summary>
    Private WithEvents MyControlArray As ClassBlindsArray

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Must come after InitializeComponent, because PanelScroll and SamplePanel are only
        ' created by that call and would be Nothing before it.
        MyControlArray = New ClassBlindsArray(PanelScroll, SamplePanel)

    End Sub

    Private Sub FormBlinds_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Declared as Object, so the ForeColor assignments below are late-bound and compile only
        ' with Option Strict Off.
        Dim ctrlActual As Object
        Dim iControl As Integer

        'Imports the data on the form
        UpDownBlindTime.Value = DataUnit.BlindTime
        ' Assigning a NumericUpDown Value outside that control's Minimum to Maximum range throws
        ' ArgumentOutOfRangeException, so the stored values must fit the designer limits.
        UpDownWarningTime.Value = DataUnit.WarningTime
        UpDownBuyinDollar.Value = DataUnit.BuyinDollar
        UpDownBuyinChips.Value = DataUnit.BuyinChips
        UpDownRebuyDollar.Value = DataUnit.RebuyDollar
        UpDownRebuyChips.Value = DataUnit.RebuyChips
        UpDownRebuyLevel.Value = DataUnit.RebuyLevel
        UpDownAddonDollar.Value = DataUnit.AddonDollar
        UpDownAddonChips.Value = DataUnit.AddonChips
        UpDownAddonLevel.Value = DataUnit.AddonLevel

        'Change label colors
        For Each ctrlActual In Me.Controls
            ' TypeName returns the exact runtime class name, so classes derived from Label or
            ' GroupBox are not matched.
            If TypeName(ctrlActual) = "Label" Then
                ctrlActual.ForeColor = DataUnit.LabelColor
            End If
            If TypeName(ctrlActual) = "GroupBox" Then
                ctrlActual.ForeColor = DataUnit.LabelColor
            End If
        Next

        ' Me.Controls lists only the form's direct children, so labels inside the two group boxes
        ' need these separate loops.
        For Each ctrlActual In GBTimer.Controls
            If TypeName(ctrlActual) = "Label" Then
                ctrlActual.ForeColor = DataUnit.LabelColor
            End If
        Next

        For Each ctrlActual In GBAdditional.Controls
            If TypeName(ctrlActual) = "Label" Then
                ctrlActual.ForeColor = DataUnit.LabelColor
            End If
        Next

        'Change background color
        PanelScroll.BackColor = DataUnit.BackgroundColor
        PanelScrollHolder.BackColor = DataUnit.BackgroundColor
        Me.BackColor = DataUnit.BackgroundColor

        'Restore the window to the place where it was when last closed
        Me.Left = DataUnit.WindowSetupLeft
        Me.Top = DataUnit.WindowSetupTop
        ' Only Left, Top and Height are restored; Width keeps its designer value.
        Me.Height = DataUnit.WindowSetupHeight

        ' Each new panel is added at index Count, so the Set calls at iControl line up only while
        ' Count equals iControl. With NumBlinds = 3 the panels are 0, 1 and 2, and with 0 the loop
        ' is skipped.
        For iControl = 0 To DataUnit.NumBlinds - 1
            MyControlArray.AddNewBlindPanel(SamplePanel, MyControlArray.Count)
            MyControlArray.SetAnte(iControl, DataUnit.Blinds(iControl).Ante)
            MyControlArray.SetBreak(iControl, DataUnit.Blinds(iControl).Break)
            MyControlArray.SetSmall(iControl, DataUnit.Blinds(iControl).Small)
            MyControlArray.SetBig(iControl, DataUnit.Blinds(iControl).Big)
        Next

        ' Called once after all panels exist so the scroll range matches the final count.
        SetupScrollBox()

    End Sub

    ''' <summary>
    ''' Validating normally fires when focus leaves the control, so DataUnit changes then rather
    ''' than on every spin. Convert.ToInt32 rounds a Decimal half to even.
    ''' </summary>
    Private Sub UpDownBlindTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownBlindTime.Validating
        DataUnit.BlindTime = Convert.ToInt32(UpDownBlindTime.Value)
    End Sub

    Private Sub UpDownWarningTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownWarningTime.Validating
        DataUnit.WarningTime = Convert.ToInt32(UpDownWarningTime.Value)
    End Sub

    Private Sub UpDownBuyinDollar_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownBuyinDollar.Validating
        DataUnit.BuyinDollar = Convert.ToInt32(UpDownBuyinDollar.Value)
    End Sub

    Private Sub UpDownBuyinChips_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownBuyinChips.Validating
        DataUnit.BuyinChips = Convert.ToInt32(UpDownBuyinChips.Value)
    End Sub

    Private Sub UpDownRebuyDollar_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownRebuyDollar.Validating
        DataUnit.RebuyDollar = Convert.ToInt32(UpDownRebuyDollar.Value)
    End Sub

    Private Sub UpDownRebuyChips_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownRebuyChips.Validating
        DataUnit.RebuyChips = Convert.ToInt32(UpDownRebuyChips.Value)
    End Sub

    Private Sub UpDownRebuyLevel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownRebuyLevel.Validating
        DataUnit.RebuyLevel = Convert.ToInt32(UpDownRebuyLevel.Value)
    End Sub

    Private Sub UpDownAddonDollar_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownAddonDollar.Validating
        DataUnit.AddonDollar = Convert.ToInt32(UpDownAddonDollar.Value)
    End Sub

    Private Sub UpDownAddonChips_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownAddonChips.Validating
        DataUnit.AddonChips = Convert.ToInt32(UpDownAddonChips.Value)
    End Sub

    Private Sub UpDownAddonLevel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UpDownAddonLevel.Validating
        DataUnit.AddonLevel = Convert.ToInt32(UpDownAddonLevel.Value)
    End Sub

    ''' <summary>
    ''' NewCount is not used; SetupScrollBox reads MyControlArray.Count itself.
    ''' </summary>
    Private Sub MyControlArray_BlindNumChange(ByVal NewCount As Integer) Handles MyControlArray.BlindNumChange
        SetupScrollBox()
    End Sub

    Private Sub VScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar.Scroll
        ' Moves the panel up by the scroll value, so a Value of 154 puts its top at -154 and shows
        ' the second row of panels.
        PanelScroll.Top = VScrollBar.Value * -1
    End Sub

    Private Sub SetupScrollBox()
        ' Panels fill rows of four, each 154 pixels high. For example, 1 to 4 panels give 154 and
        ' 5 to 8 give 308. A count of 0 gives Truncate(-0.25) = 0, so the height is still 154.
        PanelScroll.Height = CInt(154 + Math.Truncate((MyControlArray.Count - 1) / 4) * 154) 'Each row has 154 pixels
        ' By the ScrollBar rule, Value stops at Maximum - LargeChange + 1, which limits how far up
        ' the panel can be moved.
        VScrollBar.Maximum = PanelScroll.Height
    End Sub

    Private Sub FormBlinds_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Setup the ScrollBar
        SetupScrollBox()
        Me.Refresh() 'To avoid some repainting problems
    End Sub

    ''' <summary>
    ''' Copies every level panel into DataUnit.Blinds by index and replaces whatever level list was
    ''' stored before.
    ''' </summary>
    Private Sub RememberInfo()
        Dim iControl As Integer

        'Stores the data on the structure
        DataUnit.NumBlinds = MyControlArray.Count
        ' ReDim with an upper bound of NumBlinds makes NumBlinds + 1 elements (0 to NumBlinds) and
        ' discards the old contents, so the last element is left at its default values.
        ReDim DataUnit.Blinds(DataUnit.NumBlinds)

        For iControl = 0 To DataUnit.NumBlinds - 1
            DataUnit.Blinds(iControl).Ante = MyControlArray.GetAnte(iControl)
            DataUnit.Blinds(iControl).Break = MyControlArray.GetBreak(iControl)
            DataUnit.Blinds(iControl).Small = MyControlArray.GetSmall(iControl)
            DataUnit.Blinds(iControl).Big = MyControlArray.GetBig(iControl)
        Next
    End Sub

    ''' <summary>
    ''' Validates, clamps and saves on every close attempt. For example, a CurrentLevel of 12 with
    ''' 10 panels becomes 10, and with 0 panels it becomes 0.
    ''' </summary>
    Private Sub FormBlinds_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Const txtAlert As String = "The blind time must be greater than the Warning time."

        'Verify that the Blind time is greater than the warning time
        If UpDownBlindTime.Value <= UpDownWarningTime.Value Then
            ' The message appears on each close attempt while the blind time is not greater than
            ' the warning time.
            MessageBox.Show(txtAlert)
            ' This keeps the form open, but the steps below still run on this close attempt.
            e.Cancel = True
        End If

        'Checks that the current level is not greater than the maximum
        If DataUnit.CurrentLevel > MyControlArray.Count Then
            'This will set the last level
            DataUnit.CurrentLevel = MyControlArray.Count
        End If

        'Memorize the info
        RememberInfo()

        'Stores the position and dimensions of the form
        DataUnit.WindowSetupLeft = Me.Left
        ' Saved for FormBlinds_Load to restore next time the form opens.
        DataUnit.WindowSetupTop = Me.Top
        DataUnit.WindowSetupHeight = Me.Height

        'Update the main form with the new setup
        FormMain.CurrentLevelSetup()
    End Sub

    ''' <summary>
    ''' Builds an HTML summary of the current setup and shows it in a modal preview window.
    ''' </summary>
    Private Sub ButtonSetupReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSetupReport.Click
        Dim NewForm As FormReportPreview
        Dim sHTML As String
        Dim sBreak As String
        Dim iControl As Integer

        'When clicking on the report button we should memorize the info
        RememberInfo()

        'Setup the report form
        NewForm = New FormReportPreview
        ' Timer and buy-in values come straight from DataUnit, so they include only edits whose
        ' up-down has already validated.
        NewForm.Text = "Big Slick Pro - Setup Report"

        ' The settings file path is concatenated directly into the markup under the heading.
        sHTML = "<head><title>Big Slick Pro - Setup Report</title></head>" & _
        "<body><H1><font face='Bookman Old Style' color='#C68E17'><i>Big Slick Pro</i></font></H1>" & _
        "<H2><font color='#827839'><i>Setup Report</i></font></H2>" & _
        DataUnit.FileBigSlickINI & "<br><br><br>"

        'Timers
        sHTML = sHTML & "<Table><tr width='200px'>" & _
        "<td><b><i>Blind timer:     </i></b></td>" & _
        "<td>" & DataUnit.BlindTime & " minutes</td></tr>" & _
        "<tr width='200px'><td><b><i>Warning timer:   </i></b></td>" & _
        "<td>" & DataUnit.WarningTime & " minutes</td></tr>" & _
        "</Table><br><br>"

        'Additional info
        sHTML = sHTML & "<Table><tr width='100%'><td width='100px'>&nbsp;</td><td width='25%'><b><i>$</i></b></td><td width='25%'><b><i>Chips</i></b></td><td width='25%'><b><i>Level</i></b></td></tr>" & _
        "<tr><td colSpan='4'><hr></td></tr>" & _
        "<tr><td>Buy in</td><td>" & DataUnit.BuyinDollar & "</td><td>" & DataUnit.BuyinChips & "</td><td>&nbsp;</td></tr>" & _
        "<tr><td>Rebuy</td><td>" & DataUnit.RebuyDollar & "</td><td>" & DataUnit.RebuyChips & "</td><td>" & DataUnit.RebuyLevel & "</td></tr>" & _
        "<tr><td>Add on</td><td>" & DataUnit.AddonDollar & "</td><td>" & DataUnit.AddonChips & "</td><td>" & DataUnit.AddonLevel & "</td></tr>" & _
        "</Table><br><br>"

        'Definition of levels
        sHTML = sHTML & "<Table><tr width='100%'><td width='20%'><b><i>Level</i></b></td><td width='20%'><b><i>Small blind</i></b></td><td width='20%'><b><i>Big Blind</i></b></td><td width='20%'><b><i>Ante</i></b></td><td width='20%'><b><i>Break after level</i></b></td></tr>" & _
        "<tr><td colSpan='5'><hr></td></tr>"

        'Blind levels
        For iControl = 0 To DataUnit.NumBlinds - 1
            ' Any Break value other than ttBreak is reported as "No".
            If DataUnit.Blinds(iControl).Break = TTypeBreak.ttBreak Then
                sBreak = "Yes"
            Else
                sBreak = "No"
            End If
            ' The + binds tighter than &, so iControl + 1 is computed first and levels are
            ' numbered from 1; index 0 prints as level 1.
            sHTML = sHTML & "<tr>" & _
           "<td>" & iControl + 1 & "</td>" & _
           "<td>" & DataUnit.Blinds(iControl).Small & "</td>" & _
           "<td>" & DataUnit.Blinds(iControl).Big & "</td>" & _
           "<td>" & DataUnit.Blinds(iControl).Ante & "</td>" & _
           "<td>" & sBreak & "</td></tr>"
        Next
        sHTML = sHTML & "</Table></body>"

        'Show the results
        NewForm.Browser.DocumentText = sHTML
        ' This blocks until the preview window is closed, which does not dispose it.
        NewForm.ShowDialog()
        ' Dispose releases the dialog, including its browser control, once ShowDialog returns.
        NewForm.Dispose()
    End Sub
End Class
