<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRKnotBuilderPostIt
  Inherits System.Windows.Forms.Form

  'Form remplace la méthode Dispose pour nettoyer la liste des composants.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Requise par le Concepteur Windows Form
  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRKnotBuilderPostIt))
    Me.txtTitre = New System.Windows.Forms.TextBox()
    Me.txtPostit = New System.Windows.Forms.Label()
    Me.lblPostIt = New System.Windows.Forms.Label()
    Me.btnEffacer = New System.Windows.Forms.Button()
    Me.txtInfoPin = New System.Windows.Forms.TextBox()
    Me.SuspendLayout()
    '
    'txtTitre
    '
    Me.txtTitre.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(100, Byte), Integer))
    Me.txtTitre.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtTitre.Cursor = System.Windows.Forms.Cursors.Default
    Me.txtTitre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTitre.ForeColor = System.Drawing.Color.Maroon
    Me.txtTitre.Location = New System.Drawing.Point(1, 1)
    Me.txtTitre.MaxLength = 100
    Me.txtTitre.Multiline = True
    Me.txtTitre.Name = "txtTitre"
    Me.txtTitre.ReadOnly = True
    Me.txtTitre.Size = New System.Drawing.Size(213, 48)
    Me.txtTitre.TabIndex = 0
    Me.txtTitre.TabStop = False
    Me.txtTitre.Text = " "
    '
    'txtPostit
    '
    Me.txtPostit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtPostit.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(100, Byte), Integer))
    Me.txtPostit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.txtPostit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPostit.ForeColor = System.Drawing.Color.Red
    Me.txtPostit.Location = New System.Drawing.Point(3, 52)
    Me.txtPostit.Name = "txtPostit"
    Me.txtPostit.Size = New System.Drawing.Size(354, 159)
    Me.txtPostit.TabIndex = 10
    Me.txtPostit.Text = " "
    '
    'lblPostIt
    '
    Me.lblPostIt.AutoSize = True
    Me.lblPostIt.Location = New System.Drawing.Point(0, 0)
    Me.lblPostIt.Name = "lblPostIt"
    Me.lblPostIt.Size = New System.Drawing.Size(10, 13)
    Me.lblPostIt.TabIndex = 1
    Me.lblPostIt.Text = " "
    '
    'btnEffacer
    '
    Me.btnEffacer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnEffacer.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(100, Byte), Integer))
    Me.btnEffacer.BackgroundImage = CType(resources.GetObject("btnEffacer.BackgroundImage"), System.Drawing.Image)
    Me.btnEffacer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.btnEffacer.FlatAppearance.BorderSize = 0
    Me.btnEffacer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnEffacer.Location = New System.Drawing.Point(336, 1)
    Me.btnEffacer.Name = "btnEffacer"
    Me.btnEffacer.Size = New System.Drawing.Size(24, 24)
    Me.btnEffacer.TabIndex = 13
    Me.btnEffacer.TabStop = False
    Me.btnEffacer.UseVisualStyleBackColor = False
    '
    'txtInfoPin
    '
    Me.txtInfoPin.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(100, Byte), Integer))
    Me.txtInfoPin.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtInfoPin.Cursor = System.Windows.Forms.Cursors.Default
    Me.txtInfoPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtInfoPin.ForeColor = System.Drawing.Color.Navy
    Me.txtInfoPin.Location = New System.Drawing.Point(220, 1)
    Me.txtInfoPin.MaxLength = 100
    Me.txtInfoPin.Multiline = True
    Me.txtInfoPin.Name = "txtInfoPin"
    Me.txtInfoPin.ReadOnly = True
    Me.txtInfoPin.Size = New System.Drawing.Size(137, 48)
    Me.txtInfoPin.TabIndex = 14
    Me.txtInfoPin.TabStop = False
    '
    'frmRKnotBuilderPostIt
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(101, Byte), Integer))
    Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.ClientSize = New System.Drawing.Size(358, 220)
    Me.Controls.Add(Me.btnEffacer)
    Me.Controls.Add(Me.txtPostit)
    Me.Controls.Add(Me.txtTitre)
    Me.Controls.Add(Me.lblPostIt)
    Me.Controls.Add(Me.txtInfoPin)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.DoubleBuffered = True
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Location = New System.Drawing.Point(300, 100)
    Me.Name = "frmRKnotBuilderPostIt"
    Me.Opacity = 0.65R
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.TopMost = True
    Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(101, Byte), Integer))
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents txtTitre As System.Windows.Forms.TextBox
  Friend WithEvents txtPostit As System.Windows.Forms.Label
  Friend WithEvents lblPostIt As System.Windows.Forms.Label
  Friend WithEvents btnEffacer As System.Windows.Forms.Button
  Friend WithEvents txtInfoPin As System.Windows.Forms.TextBox
End Class
