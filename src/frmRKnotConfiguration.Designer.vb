<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRKnotConfiguration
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRKnotConfiguration))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRepertoire = New System.Windows.Forms.TextBox
        Me.btnRepertoire = New System.Windows.Forms.Button
        Me.ConfigRepertoire = New System.Windows.Forms.FolderBrowserDialog
        Me.radNotation1 = New System.Windows.Forms.RadioButton
        Me.radNotation2 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.radDemarrage4 = New System.Windows.Forms.RadioButton
        Me.radDemarrage3 = New System.Windows.Forms.RadioButton
        Me.radDemarrage2 = New System.Windows.Forms.RadioButton
        Me.radDemarrage1 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.radLang7 = New System.Windows.Forms.RadioButton
        Me.radLang6 = New System.Windows.Forms.RadioButton
        Me.radLang5 = New System.Windows.Forms.RadioButton
        Me.radLang4 = New System.Windows.Forms.RadioButton
        Me.radLang3 = New System.Windows.Forms.RadioButton
        Me.radLang2 = New System.Windows.Forms.RadioButton
        Me.radLang1 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLargeur = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNbSauv = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkPleinEcran = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkPdfLance = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radOrientation1 = New System.Windows.Forms.RadioButton
        Me.radOrientation0 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.radFormat4 = New System.Windows.Forms.RadioButton
        Me.radFormat3 = New System.Windows.Forms.RadioButton
        Me.radFormat2 = New System.Windows.Forms.RadioButton
        Me.radFormat1 = New System.Windows.Forms.RadioButton
        Me.radFormat0 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Name = "Label1"
        '
        'txtRepertoire
        '
        resources.ApplyResources(Me.txtRepertoire, "txtRepertoire")
        Me.txtRepertoire.Name = "txtRepertoire"
        '
        'btnRepertoire
        '
        resources.ApplyResources(Me.btnRepertoire, "btnRepertoire")
        Me.btnRepertoire.Name = "btnRepertoire"
        Me.btnRepertoire.UseVisualStyleBackColor = True
        '
        'radNotation1
        '
        resources.ApplyResources(Me.radNotation1, "radNotation1")
        Me.radNotation1.ForeColor = System.Drawing.Color.Maroon
        Me.radNotation1.Name = "radNotation1"
        Me.radNotation1.Tag = "0"
        Me.radNotation1.UseVisualStyleBackColor = True
        '
        'radNotation2
        '
        resources.ApplyResources(Me.radNotation2, "radNotation2")
        Me.radNotation2.ForeColor = System.Drawing.Color.Maroon
        Me.radNotation2.Name = "radNotation2"
        Me.radNotation2.Tag = "1"
        Me.radNotation2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radNotation1)
        Me.GroupBox1.Controls.Add(Me.radNotation2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radDemarrage4)
        Me.GroupBox2.Controls.Add(Me.radDemarrage3)
        Me.GroupBox2.Controls.Add(Me.radDemarrage2)
        Me.GroupBox2.Controls.Add(Me.radDemarrage1)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'radDemarrage4
        '
        resources.ApplyResources(Me.radDemarrage4, "radDemarrage4")
        Me.radDemarrage4.ForeColor = System.Drawing.Color.Maroon
        Me.radDemarrage4.Name = "radDemarrage4"
        Me.radDemarrage4.TabStop = True
        Me.radDemarrage4.Tag = "3"
        Me.radDemarrage4.UseVisualStyleBackColor = True
        '
        'radDemarrage3
        '
        resources.ApplyResources(Me.radDemarrage3, "radDemarrage3")
        Me.radDemarrage3.ForeColor = System.Drawing.Color.Maroon
        Me.radDemarrage3.Name = "radDemarrage3"
        Me.radDemarrage3.TabStop = True
        Me.radDemarrage3.Tag = "2"
        Me.radDemarrage3.UseVisualStyleBackColor = True
        '
        'radDemarrage2
        '
        resources.ApplyResources(Me.radDemarrage2, "radDemarrage2")
        Me.radDemarrage2.ForeColor = System.Drawing.Color.Maroon
        Me.radDemarrage2.Name = "radDemarrage2"
        Me.radDemarrage2.TabStop = True
        Me.radDemarrage2.Tag = "1"
        Me.radDemarrage2.UseVisualStyleBackColor = True
        '
        'radDemarrage1
        '
        resources.ApplyResources(Me.radDemarrage1, "radDemarrage1")
        Me.radDemarrage1.ForeColor = System.Drawing.Color.Maroon
        Me.radDemarrage1.Name = "radDemarrage1"
        Me.radDemarrage1.TabStop = True
        Me.radDemarrage1.Tag = "0"
        Me.radDemarrage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.radLang7)
        Me.GroupBox3.Controls.Add(Me.radLang6)
        Me.GroupBox3.Controls.Add(Me.radLang5)
        Me.GroupBox3.Controls.Add(Me.radLang4)
        Me.GroupBox3.Controls.Add(Me.radLang3)
        Me.GroupBox3.Controls.Add(Me.radLang2)
        Me.GroupBox3.Controls.Add(Me.radLang1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.Netherlands
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Tag = "6"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.Portugal
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Tag = "5"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Italy
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = "4"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Germany
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "3"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Spain
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "2"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.United_Kingdom_Great_Britain_
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.France
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "0"
        '
        'radLang7
        '
        resources.ApplyResources(Me.radLang7, "radLang7")
        Me.radLang7.ForeColor = System.Drawing.Color.Maroon
        Me.radLang7.Name = "radLang7"
        Me.radLang7.Tag = "6"
        Me.radLang7.UseVisualStyleBackColor = True
        '
        'radLang6
        '
        resources.ApplyResources(Me.radLang6, "radLang6")
        Me.radLang6.ForeColor = System.Drawing.Color.Maroon
        Me.radLang6.Name = "radLang6"
        Me.radLang6.TabStop = True
        Me.radLang6.Tag = "5"
        Me.radLang6.UseVisualStyleBackColor = True
        '
        'radLang5
        '
        resources.ApplyResources(Me.radLang5, "radLang5")
        Me.radLang5.ForeColor = System.Drawing.Color.Maroon
        Me.radLang5.Name = "radLang5"
        Me.radLang5.TabStop = True
        Me.radLang5.Tag = "4"
        Me.radLang5.UseVisualStyleBackColor = True
        '
        'radLang4
        '
        resources.ApplyResources(Me.radLang4, "radLang4")
        Me.radLang4.ForeColor = System.Drawing.Color.Maroon
        Me.radLang4.Name = "radLang4"
        Me.radLang4.Tag = "3"
        Me.radLang4.UseVisualStyleBackColor = True
        '
        'radLang3
        '
        resources.ApplyResources(Me.radLang3, "radLang3")
        Me.radLang3.ForeColor = System.Drawing.Color.Maroon
        Me.radLang3.Name = "radLang3"
        Me.radLang3.TabStop = True
        Me.radLang3.Tag = "2"
        Me.radLang3.UseVisualStyleBackColor = True
        '
        'radLang2
        '
        resources.ApplyResources(Me.radLang2, "radLang2")
        Me.radLang2.ForeColor = System.Drawing.Color.Maroon
        Me.radLang2.Name = "radLang2"
        Me.radLang2.TabStop = True
        Me.radLang2.Tag = "1"
        Me.radLang2.UseVisualStyleBackColor = True
        '
        'radLang1
        '
        resources.ApplyResources(Me.radLang1, "radLang1")
        Me.radLang1.ForeColor = System.Drawing.Color.Maroon
        Me.radLang1.Name = "radLang1"
        Me.radLang1.TabStop = True
        Me.radLang1.Tag = "0"
        Me.radLang1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Name = "Label2"
        '
        'txtLargeur
        '
        resources.ApplyResources(Me.txtLargeur, "txtLargeur")
        Me.txtLargeur.Name = "txtLargeur"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Name = "Label3"
        '
        'txtNbSauv
        '
        resources.ApplyResources(Me.txtNbSauv, "txtNbSauv")
        Me.txtNbSauv.Name = "txtNbSauv"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.txtNbSauv)
        Me.GroupBox4.Controls.Add(Me.txtLargeur)
        Me.GroupBox4.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkPleinEcran)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'chkPleinEcran
        '
        resources.ApplyResources(Me.chkPleinEcran, "chkPleinEcran")
        Me.chkPleinEcran.ForeColor = System.Drawing.Color.Maroon
        Me.chkPleinEcran.Name = "chkPleinEcran"
        Me.chkPleinEcran.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkPdfLance)
        Me.GroupBox6.Controls.Add(Me.Panel2)
        Me.GroupBox6.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'chkPdfLance
        '
        resources.ApplyResources(Me.chkPdfLance, "chkPdfLance")
        Me.chkPdfLance.ForeColor = System.Drawing.Color.Maroon
        Me.chkPdfLance.Name = "chkPdfLance"
        Me.chkPdfLance.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radOrientation1)
        Me.Panel2.Controls.Add(Me.radOrientation0)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Maroon
        Me.Panel2.Name = "Panel2"
        '
        'radOrientation1
        '
        resources.ApplyResources(Me.radOrientation1, "radOrientation1")
        Me.radOrientation1.Name = "radOrientation1"
        Me.radOrientation1.TabStop = True
        Me.radOrientation1.Tag = "1"
        Me.radOrientation1.UseVisualStyleBackColor = True
        '
        'radOrientation0
        '
        resources.ApplyResources(Me.radOrientation0, "radOrientation0")
        Me.radOrientation0.Name = "radOrientation0"
        Me.radOrientation0.TabStop = True
        Me.radOrientation0.Tag = "0"
        Me.radOrientation0.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radFormat4)
        Me.Panel1.Controls.Add(Me.radFormat3)
        Me.Panel1.Controls.Add(Me.radFormat2)
        Me.Panel1.Controls.Add(Me.radFormat1)
        Me.Panel1.Controls.Add(Me.radFormat0)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.ForeColor = System.Drawing.Color.Maroon
        Me.Panel1.Name = "Panel1"
        '
        'radFormat4
        '
        resources.ApplyResources(Me.radFormat4, "radFormat4")
        Me.radFormat4.Name = "radFormat4"
        Me.radFormat4.TabStop = True
        Me.radFormat4.Tag = "4"
        Me.radFormat4.UseVisualStyleBackColor = True
        '
        'radFormat3
        '
        resources.ApplyResources(Me.radFormat3, "radFormat3")
        Me.radFormat3.Name = "radFormat3"
        Me.radFormat3.TabStop = True
        Me.radFormat3.Tag = "3"
        Me.radFormat3.UseVisualStyleBackColor = True
        '
        'radFormat2
        '
        resources.ApplyResources(Me.radFormat2, "radFormat2")
        Me.radFormat2.Name = "radFormat2"
        Me.radFormat2.TabStop = True
        Me.radFormat2.Tag = "2"
        Me.radFormat2.UseVisualStyleBackColor = True
        '
        'radFormat1
        '
        resources.ApplyResources(Me.radFormat1, "radFormat1")
        Me.radFormat1.Name = "radFormat1"
        Me.radFormat1.TabStop = True
        Me.radFormat1.Tag = "1"
        Me.radFormat1.UseVisualStyleBackColor = True
        '
        'radFormat0
        '
        resources.ApplyResources(Me.radFormat0, "radFormat0")
        Me.radFormat0.Name = "radFormat0"
        Me.radFormat0.TabStop = True
        Me.radFormat0.Tag = "0"
        Me.radFormat0.UseVisualStyleBackColor = True
        '
        'frmRKnotConfiguration
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnRepertoire)
        Me.Controls.Add(Me.txtRepertoire)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRKnotConfiguration"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRepertoire As System.Windows.Forms.TextBox
    Friend WithEvents btnRepertoire As System.Windows.Forms.Button
    Friend WithEvents ConfigRepertoire As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents radNotation1 As System.Windows.Forms.RadioButton
    Friend WithEvents radNotation2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radDemarrage1 As System.Windows.Forms.RadioButton
    Friend WithEvents radDemarrage4 As System.Windows.Forms.RadioButton
    Friend WithEvents radDemarrage3 As System.Windows.Forms.RadioButton
    Friend WithEvents radDemarrage2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents radLang3 As System.Windows.Forms.RadioButton
    Friend WithEvents radLang2 As System.Windows.Forms.RadioButton
    Friend WithEvents radLang1 As System.Windows.Forms.RadioButton
    Friend WithEvents radLang6 As System.Windows.Forms.RadioButton
    Friend WithEvents radLang5 As System.Windows.Forms.RadioButton
    Friend WithEvents radLang4 As System.Windows.Forms.RadioButton
    Friend WithEvents radLang7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLargeur As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNbSauv As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPleinEcran As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPdfLance As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radOrientation1 As System.Windows.Forms.RadioButton
    Friend WithEvents radOrientation0 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radFormat4 As System.Windows.Forms.RadioButton
    Friend WithEvents radFormat3 As System.Windows.Forms.RadioButton
    Friend WithEvents radFormat2 As System.Windows.Forms.RadioButton
    Friend WithEvents radFormat1 As System.Windows.Forms.RadioButton
    Friend WithEvents radFormat0 As System.Windows.Forms.RadioButton

End Class
