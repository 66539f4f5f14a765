<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMenu
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LabelLekce = New System.Windows.Forms.Label
        Me.CheckedListBoxLekce = New System.Windows.Forms.CheckedListBox
        Me.LabelJazyk = New System.Windows.Forms.Label
        Me.ComboBoxJazyk = New System.Windows.Forms.ComboBox
        Me.RadioButtonAngCes = New System.Windows.Forms.RadioButton
        Me.RadioButtonCesAng = New System.Windows.Forms.RadioButton
        Me.CheckBoxZamichat = New System.Windows.Forms.CheckBox
        Me.ButtonUcit = New System.Windows.Forms.Button
        Me.ButtonPokracovat = New System.Windows.Forms.Button
        Me.ButtonSlovnik = New System.Windows.Forms.Button
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.GroupBoxVypal = New System.Windows.Forms.GroupBox
        Me.ComboBoxDruh = New System.Windows.Forms.ComboBox
        Me.CheckBoxMP3 = New System.Windows.Forms.CheckBox
        Me.LabelOpakovatAng = New System.Windows.Forms.Label
        Me.NumericUpDownOpakovatAng = New System.Windows.Forms.NumericUpDown
        Me.LabelOpakovatCes = New System.Windows.Forms.Label
        Me.NumericUpDownOpakovatCes = New System.Windows.Forms.NumericUpDown
        Me.LabelMeziSlovicky = New System.Windows.Forms.Label
        Me.NumericUpDownMeziSlovicky = New System.Windows.Forms.NumericUpDown
        Me.LabelMeziDvojici = New System.Windows.Forms.Label
        Me.NumericUpDownMeziDvojici = New System.Windows.Forms.NumericUpDown
        Me.LabelCil = New System.Windows.Forms.Label
        Me.TextBoxCil = New System.Windows.Forms.TextBox
        Me.ButtonVypalit = New System.Windows.Forms.Button
        Me.ProgressBarVypal = New System.Windows.Forms.ProgressBar
        Me.ToolTipMenu = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBoxVypal.SuspendLayout()
        CType(Me.NumericUpDownOpakovatAng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownOpakovatCes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMeziSlovicky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMeziDvojici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelLekce
        '
        Me.LabelLekce.AutoSize = True
        Me.LabelLekce.Location = New System.Drawing.Point(12, 9)
        Me.LabelLekce.Name = "LabelLekce"
        Me.LabelLekce.Text = "Lekce"
        '
        'CheckedListBoxLekce
        '
        Me.CheckedListBoxLekce.CheckOnClick = True
        Me.CheckedListBoxLekce.Location = New System.Drawing.Point(12, 28)
        Me.CheckedListBoxLekce.Name = "CheckedListBoxLekce"
        Me.CheckedListBoxLekce.Size = New System.Drawing.Size(280, 214)
        Me.CheckedListBoxLekce.TabIndex = 0
        '
        'LabelJazyk
        '
        Me.LabelJazyk.AutoSize = True
        Me.LabelJazyk.Location = New System.Drawing.Point(310, 9)
        Me.LabelJazyk.Name = "LabelJazyk"
        Me.LabelJazyk.Text = "Můj jazyk"
        '
        'ComboBoxJazyk
        '
        Me.ComboBoxJazyk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxJazyk.Items.AddRange(New Object() {"Čeština", "Slovenčina", "Polština"})
        Me.ComboBoxJazyk.Location = New System.Drawing.Point(310, 28)
        Me.ComboBoxJazyk.Name = "ComboBoxJazyk"
        Me.ComboBoxJazyk.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxJazyk.TabIndex = 1
        '
        'RadioButtonAngCes
        '
        Me.RadioButtonAngCes.AutoSize = True
        Me.RadioButtonAngCes.Checked = True
        Me.RadioButtonAngCes.Location = New System.Drawing.Point(310, 60)
        Me.RadioButtonAngCes.Name = "RadioButtonAngCes"
        Me.RadioButtonAngCes.TabIndex = 2
        Me.RadioButtonAngCes.TabStop = True
        Me.RadioButtonAngCes.Text = "Cizí jazyk - můj jazyk"
        '
        'RadioButtonCesAng
        '
        Me.RadioButtonCesAng.AutoSize = True
        Me.RadioButtonCesAng.Location = New System.Drawing.Point(310, 83)
        Me.RadioButtonCesAng.Name = "RadioButtonCesAng"
        Me.RadioButtonCesAng.TabIndex = 3
        Me.RadioButtonCesAng.Text = "Můj jazyk - cizí jazyk"
        '
        'CheckBoxZamichat
        '
        Me.CheckBoxZamichat.AutoSize = True
        Me.CheckBoxZamichat.Location = New System.Drawing.Point(310, 112)
        Me.CheckBoxZamichat.Name = "CheckBoxZamichat"
        Me.CheckBoxZamichat.TabIndex = 4
        Me.CheckBoxZamichat.Text = "Zamíchat slovíčka"
        '
        'ButtonUcit
        '
        Me.ButtonUcit.Location = New System.Drawing.Point(310, 145)
        Me.ButtonUcit.Name = "ButtonUcit"
        Me.ButtonUcit.Size = New System.Drawing.Size(150, 26)
        Me.ButtonUcit.TabIndex = 5
        Me.ButtonUcit.Text = "Učit"
        Me.ToolTipMenu.SetToolTip(Me.ButtonUcit, "Učit se slovíčka vybraných lekcí")
        '
        'ButtonPokracovat
        '
        Me.ButtonPokracovat.Location = New System.Drawing.Point(310, 177)
        Me.ButtonPokracovat.Name = "ButtonPokracovat"
        Me.ButtonPokracovat.Size = New System.Drawing.Size(150, 26)
        Me.ButtonPokracovat.TabIndex = 6
        Me.ButtonPokracovat.Text = "Pokračovat"
        Me.ToolTipMenu.SetToolTip(Me.ButtonPokracovat, "Pokračovat ve zkoušení, kde jste skončili")
        '
        'ButtonSlovnik
        '
        Me.ButtonSlovnik.Location = New System.Drawing.Point(310, 209)
        Me.ButtonSlovnik.Name = "ButtonSlovnik"
        Me.ButtonSlovnik.Size = New System.Drawing.Size(72, 26)
        Me.ButtonSlovnik.TabIndex = 7
        Me.ButtonSlovnik.Text = "Slovník"
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Location = New System.Drawing.Point(388, 209)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(72, 26)
        Me.ButtonHelp.TabIndex = 8
        Me.ButtonHelp.Text = "Nápověda"
        '
        'GroupBoxVypal
        '
        Me.GroupBoxVypal.Controls.Add(Me.ComboBoxDruh)
        Me.GroupBoxVypal.Controls.Add(Me.CheckBoxMP3)
        Me.GroupBoxVypal.Controls.Add(Me.LabelOpakovatAng)
        Me.GroupBoxVypal.Controls.Add(Me.NumericUpDownOpakovatAng)
        Me.GroupBoxVypal.Controls.Add(Me.LabelOpakovatCes)
        Me.GroupBoxVypal.Controls.Add(Me.NumericUpDownOpakovatCes)
        Me.GroupBoxVypal.Controls.Add(Me.LabelMeziSlovicky)
        Me.GroupBoxVypal.Controls.Add(Me.NumericUpDownMeziSlovicky)
        Me.GroupBoxVypal.Controls.Add(Me.LabelMeziDvojici)
        Me.GroupBoxVypal.Controls.Add(Me.NumericUpDownMeziDvojici)
        Me.GroupBoxVypal.Controls.Add(Me.LabelCil)
        Me.GroupBoxVypal.Controls.Add(Me.TextBoxCil)
        Me.GroupBoxVypal.Controls.Add(Me.ButtonVypalit)
        Me.GroupBoxVypal.Controls.Add(Me.ProgressBarVypal)
        Me.GroupBoxVypal.Location = New System.Drawing.Point(12, 252)
        Me.GroupBoxVypal.Name = "GroupBoxVypal"
        Me.GroupBoxVypal.Size = New System.Drawing.Size(448, 170)
        Me.GroupBoxVypal.TabIndex = 9
        Me.GroupBoxVypal.TabStop = False
        Me.GroupBoxVypal.Text = "Vypálit lekce na CD"
        '
        'ComboBoxDruh
        '
        Me.ComboBoxDruh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDruh.Location = New System.Drawing.Point(10, 20)
        Me.ComboBoxDruh.Name = "ComboBoxDruh"
        Me.ComboBoxDruh.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxDruh.TabIndex = 0
        Me.ToolTipMenu.SetToolTip(Me.ComboBoxDruh, "Pořadí slovíček na nahrávce")
        '
        'CheckBoxMP3
        '
        Me.CheckBoxMP3.AutoSize = True
        Me.CheckBoxMP3.Location = New System.Drawing.Point(180, 22)
        Me.CheckBoxMP3.Name = "CheckBoxMP3"
        Me.CheckBoxMP3.TabIndex = 1
        Me.CheckBoxMP3.Text = "Formát MP3"
        '
        'LabelOpakovatAng
        '
        Me.LabelOpakovatAng.AutoSize = True
        Me.LabelOpakovatAng.Location = New System.Drawing.Point(10, 52)
        Me.LabelOpakovatAng.Name = "LabelOpakovatAng"
        Me.LabelOpakovatAng.Text = "Opakovat cizí slovíčko"
        '
        'NumericUpDownOpakovatAng
        '
        Me.NumericUpDownOpakovatAng.Location = New System.Drawing.Point(160, 50)
        Me.NumericUpDownOpakovatAng.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDownOpakovatAng.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownOpakovatAng.Name = "NumericUpDownOpakovatAng"
        Me.NumericUpDownOpakovatAng.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDownOpakovatAng.TabIndex = 2
        Me.NumericUpDownOpakovatAng.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelOpakovatCes
        '
        Me.LabelOpakovatCes.AutoSize = True
        Me.LabelOpakovatCes.Location = New System.Drawing.Point(220, 52)
        Me.LabelOpakovatCes.Name = "LabelOpakovatCes"
        Me.LabelOpakovatCes.Text = "Opakovat moje slovíčko"
        '
        'NumericUpDownOpakovatCes
        '
        Me.NumericUpDownOpakovatCes.Location = New System.Drawing.Point(380, 50)
        Me.NumericUpDownOpakovatCes.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDownOpakovatCes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownOpakovatCes.Name = "NumericUpDownOpakovatCes"
        Me.NumericUpDownOpakovatCes.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDownOpakovatCes.TabIndex = 3
        Me.NumericUpDownOpakovatCes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelMeziSlovicky
        '
        Me.LabelMeziSlovicky.AutoSize = True
        Me.LabelMeziSlovicky.Location = New System.Drawing.Point(10, 80)
        Me.LabelMeziSlovicky.Name = "LabelMeziSlovicky"
        Me.LabelMeziSlovicky.Text = "Mezera mezi slovíčky (s)"
        '
        'NumericUpDownMeziSlovicky
        '
        Me.NumericUpDownMeziSlovicky.DecimalPlaces = 1
        Me.NumericUpDownMeziSlovicky.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownMeziSlovicky.Location = New System.Drawing.Point(160, 78)
        Me.NumericUpDownMeziSlovicky.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownMeziSlovicky.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownMeziSlovicky.Name = "NumericUpDownMeziSlovicky"
        Me.NumericUpDownMeziSlovicky.ReadOnly = True
        Me.NumericUpDownMeziSlovicky.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDownMeziSlovicky.TabIndex = 4
        Me.NumericUpDownMeziSlovicky.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelMeziDvojici
        '
        Me.LabelMeziDvojici.AutoSize = True
        Me.LabelMeziDvojici.Location = New System.Drawing.Point(220, 80)
        Me.LabelMeziDvojici.Name = "LabelMeziDvojici"
        Me.LabelMeziDvojici.Text = "Mezera mezi dvojicemi (s)"
        '
        'NumericUpDownMeziDvojici
        '
        Me.NumericUpDownMeziDvojici.DecimalPlaces = 1
        Me.NumericUpDownMeziDvojici.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownMeziDvojici.Location = New System.Drawing.Point(380, 78)
        Me.NumericUpDownMeziDvojici.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownMeziDvojici.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownMeziDvojici.Name = "NumericUpDownMeziDvojici"
        Me.NumericUpDownMeziDvojici.ReadOnly = True
        Me.NumericUpDownMeziDvojici.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDownMeziDvojici.TabIndex = 5
        Me.NumericUpDownMeziDvojici.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'LabelCil
        '
        Me.LabelCil.AutoSize = True
        Me.LabelCil.Location = New System.Drawing.Point(10, 110)
        Me.LabelCil.Name = "LabelCil"
        Me.LabelCil.Text = "Cílový adresář"
        '
        'TextBoxCil
        '
        Me.TextBoxCil.Location = New System.Drawing.Point(100, 107)
        Me.TextBoxCil.Name = "TextBoxCil"
        Me.TextBoxCil.Size = New System.Drawing.Size(240, 20)
        Me.TextBoxCil.TabIndex = 6
        '
        'ButtonVypalit
        '
        Me.ButtonVypalit.Location = New System.Drawing.Point(350, 105)
        Me.ButtonVypalit.Name = "ButtonVypalit"
        Me.ButtonVypalit.Size = New System.Drawing.Size(88, 24)
        Me.ButtonVypalit.TabIndex = 7
        Me.ButtonVypalit.Text = "Vypálit"
        Me.ToolTipMenu.SetToolTip(Me.ButtonVypalit, "Vytvořit nahrávku každé vybrané lekce")
        '
        'ProgressBarVypal
        '
        Me.ProgressBarVypal.Location = New System.Drawing.Point(10, 140)
        Me.ProgressBarVypal.Name = "ProgressBarVypal"
        Me.ProgressBarVypal.Size = New System.Drawing.Size(428, 18)
        Me.ProgressBarVypal.TabIndex = 8
        '
        'FormMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 434)
        Me.Controls.Add(Me.LabelLekce)
        Me.Controls.Add(Me.CheckedListBoxLekce)
        Me.Controls.Add(Me.LabelJazyk)
        Me.Controls.Add(Me.ComboBoxJazyk)
        Me.Controls.Add(Me.RadioButtonAngCes)
        Me.Controls.Add(Me.RadioButtonCesAng)
        Me.Controls.Add(Me.CheckBoxZamichat)
        Me.Controls.Add(Me.ButtonUcit)
        Me.Controls.Add(Me.ButtonPokracovat)
        Me.Controls.Add(Me.ButtonSlovnik)
        Me.Controls.Add(Me.ButtonHelp)
        Me.Controls.Add(Me.GroupBoxVypal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DoUcha - hlavní nabídka"
        Me.GroupBoxVypal.ResumeLayout(False)
        Me.GroupBoxVypal.PerformLayout()
        CType(Me.NumericUpDownOpakovatAng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownOpakovatCes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMeziSlovicky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMeziDvojici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
    Private components As System.ComponentModel.IContainer
    Friend WithEvents LabelLekce As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxLekce As System.Windows.Forms.CheckedListBox
    Friend WithEvents LabelJazyk As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJazyk As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButtonAngCes As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCesAng As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxZamichat As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonUcit As System.Windows.Forms.Button
    Friend WithEvents ButtonPokracovat As System.Windows.Forms.Button
    Friend WithEvents ButtonSlovnik As System.Windows.Forms.Button
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents GroupBoxVypal As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxDruh As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxMP3 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelOpakovatAng As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownOpakovatAng As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelOpakovatCes As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownOpakovatCes As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelMeziSlovicky As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMeziSlovicky As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelMeziDvojici As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMeziDvojici As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCil As System.Windows.Forms.Label
    Friend WithEvents TextBoxCil As System.Windows.Forms.TextBox
    Friend WithEvents ButtonVypalit As System.Windows.Forms.Button
    Friend WithEvents ProgressBarVypal As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolTipMenu As System.Windows.Forms.ToolTip

End Class
