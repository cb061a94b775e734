''' <summary>
''' Shows the product name and version on load, centred over the window that opened it.
''' </summary>
Public Class MCOm
    Private Sub Initiera(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        T_info.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString
        CenterToParent()
    End Sub
End Class
