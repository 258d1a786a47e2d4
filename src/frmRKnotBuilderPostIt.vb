' A note window that shows a knot title, pin details and a result line read from the shared ZTC,
' ZTD and ZTR state, and that can be dragged by any of its surfaces. On load it sets the note
' font, sizes the window from that font size, and fills the pin box using resource messages.
' Mouse-down on the form or any of its three text boxes starts a drag, mouse-move moves the
' window, and mouse-up ends the drag. Closing the window resets ZTC.PostIt to 0.
Partial Public Class frmRKnotBuilderPostIt

  Private b_Down As Boolean '---> Variable de mouvement 
  Private PT As Point '---> Variable de mouvement

  Public Sub New()
    InitializeComponent()
    AddHandler Me.MouseDown, AddressOf OnClicEtPressCtrl
    AddHandler txtTitre.MouseDown, AddressOf OnClicEtPressCtrl
    AddHandler txtPostit.MouseDown, AddressOf OnClicEtPressCtrl
    AddHandler txtInfoPin.MouseDown, AddressOf OnClicEtPressCtrl
  End Sub

  Private Sub NouveauPostIt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ZTC.PostIt = 0
  End Sub

  Private Sub NouveauPostIt(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' The test is for a single space; in that case the title falls back to the text stored in the
    ' control's Tag.
    If ZTC.NomRKnot = " " Then
      txtTitre.Text = txtTitre.Tag
    Else
      txtTitre.Text = (ZTC.NomRKnot & ControlChars.NewLine & ZTC.NomDesNoeuds(ZTC.TypeKnot) & ControlChars.NewLine & frmRKnot.lstResultat.Columns.Item(2).Text)
    End If

    txtPostit.Font = New System.Drawing.Font(Information.FonttxtEdition.Trim(), Information.Taille2, CType(Information.Style2, System.Drawing.FontStyle))

    ' Sizes below 10 match no case and keep the designer size.
    Select Case Information.Taille2

      Case 10, 11
        Me.Size = New Point(250, 170)
      Case 12, 13
        Me.Size = New Point(290, 180)
      Case 14, 15
        Me.Size = New Point(330, 190)
      Case 16, 17
        Me.Size = New Point(330, 200)
      Case 18, 19
        Me.Size = New Point(350, 210)
      Case Is >= 20
        Me.Size = New Point(450, 270)
    End Select

    Dim rm As New Resources.ResourceManager("RKnot_Builder.MessageDivers", GetType(frmRKnot).Assembly)

    ' Indices above twice ZTC.Bight stop here and leave the pin box and note as designed; with
    ' Bight 3, RetourArriere 0 to 6 go on.
    If ZTD.RetourArriere > ZTC.Bight * 2 Then Exit Sub

    Try
      ' For RetourArriere 2 the lines show 3, Pins(4) and then Pins(7). If an index is out of
      ' range, the empty Catch keeps whatever text was set before the failure.
      txtInfoPin.Text = (rm.GetString("Message46") & " : " & (ZTD.RetourArriere + 1).ToString() & ControlChars.NewLine & rm.GetString("Message47") & " : " & ZTC.Pins(ZTD.RetourArriere * 2).ToString() & ControlChars.NewLine)
      txtInfoPin.Text &= (rm.GetString("Message48") & " : " & ZTC.Pins((ZTD.RetourArriere + 1) * 2 + 1).ToString() & ControlChars.NewLine)
      txtPostit.Text = ZTC.Resultat(ZTD.RetourArriere * 2 + ZTR.Indicateurlst)
    Catch ex As Exception
    End Try

  End Sub

  Private Sub SupprimerUnPostit(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEffacer.Click
    Me.Close()
  End Sub

  Private Sub OnClicEtPressCtrl(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    b_Down = True
    ' Stores the grab point relative to the pressed control, so later moves measure the cursor's
    ' shift from it.
    PT = e.Location
  End Sub

  Private Sub OnBougeEnCliquant(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, txtInfoPin.MouseMove, txtTitre.MouseMove, txtPostit.MouseMove
    If Not b_Down Then Return
    With Me.Location
      ' With PT (10,5) and the cursor at (14,9), the window shifts by (4,4), which keeps the grab
      ' point under the cursor.
      Me.Location = New Point(.X - PT.X + e.X, .Y - PT.Y + e.Y)
    End With
  End Sub

  Private Sub OnLacheLeClic(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, txtInfoPin.MouseUp, txtTitre.MouseUp, txtPostit.MouseUp
    b_Down = False
  End Sub

End Class
