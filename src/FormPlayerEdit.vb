''' <summary>
''' On load, the form paints each top-level Label with DataUnit.LabelColor and its own background
''' with DataUnit.BackgroundColor; OK and Cancel both just close it.
''' </summary>
Public Class FormPlayerEdit

    Private Sub FormPlayerEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each Control As Object In Controls
            ' TypeName must equal "Label" exactly, so subclasses of Label and labels nested inside
            ' containers keep their colour.
            If TypeName(Control) = "Label" Then
                Control.ForeColor = DataUnit.LabelColor
            End If
        Next
        BackColor = DataUnit.BackgroundColor
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Close()
    End Sub

End Class
