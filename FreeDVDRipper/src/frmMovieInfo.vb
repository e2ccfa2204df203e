''' <summary>
''' Dialog form that copies the visual style from frmMain's StyleManager1 into its own when it
''' loads, so both forms look alike, and closes itself when btnClose is clicked.
''' </summary>
Public Class frmMovieInfo


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmMovieInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StyleManager1.ManagerStyle = frmMain.StyleManager1.ManagerStyle
    End Sub

    Private Sub btnBuyMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyMore.Click
    End Sub
End Class
