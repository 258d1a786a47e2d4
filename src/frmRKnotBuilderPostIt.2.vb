Partial Public Class frmRKnotBuilderPostIt

  Private Sub OnClicEtPressCtrl(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    b_Down = True
    PT = e.Location
  End Sub

End Class
