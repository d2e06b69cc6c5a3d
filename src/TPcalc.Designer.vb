<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TPcalc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Go = New System.Windows.Forms.Button()
        Me.Tabs = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Strap = New System.Windows.Forms.CheckBox()
        Me.Suppa = New System.Windows.Forms.CheckBox()
        Me.Chain = New System.Windows.Forms.CheckBox()
        Me.Koga = New System.Windows.Forms.CheckBox()
        Me.Sarashi = New System.Windows.Forms.CheckBox()
        Me.TraitLevel = New System.Windows.Forms.TextBox()
        Me.DualW = New System.Windows.Forms.Button()
        Me.DualText = New System.Windows.Forms.TextBox()
        Me.Storebutton = New System.Windows.Forms.Button()
        Me.Output = New System.Windows.Forms.Label()
        Me.Store = New System.Windows.Forms.TextBox()
        Me.WeaponDelay = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Out2 = New System.Windows.Forms.Label()
        Me.Delay2 = New System.Windows.Forms.TextBox()
        Me.HitsNo = New System.Windows.Forms.TextBox()
        Me.Go2 = New System.Windows.Forms.Button()
        Me.Tabs.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Go
        '
        Me.Go.Location = New System.Drawing.Point(6, 174)
        Me.Go.Name = "Go"
        Me.Go.Size = New System.Drawing.Size(74, 24)
        Me.Go.TabIndex = 0
        Me.Go.Text = "Go"
        Me.Go.UseVisualStyleBackColor = True
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabPage1)
        Me.Tabs.Controls.Add(Me.TabPage2)
        Me.Tabs.Location = New System.Drawing.Point(12, 12)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(341, 231)
        Me.Tabs.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Strap)
        Me.TabPage1.Controls.Add(Me.Suppa)
        Me.TabPage1.Controls.Add(Me.Chain)
        Me.TabPage1.Controls.Add(Me.Koga)
        Me.TabPage1.Controls.Add(Me.Sarashi)
        Me.TabPage1.Controls.Add(Me.TraitLevel)
        Me.TabPage1.Controls.Add(Me.DualW)
        Me.TabPage1.Controls.Add(Me.DualText)
        Me.TabPage1.Controls.Add(Me.Storebutton)
        Me.TabPage1.Controls.Add(Me.Output)
        Me.TabPage1.Controls.Add(Me.Store)
        Me.TabPage1.Controls.Add(Me.WeaponDelay)
        Me.TabPage1.Controls.Add(Me.Go)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(333, 205)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Hits to 100"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Strap
        '
        Me.Strap.AutoSize = True
        Me.Strap.Location = New System.Drawing.Point(170, 9)
        Me.Strap.Name = "Strap"
        Me.Strap.Size = New System.Drawing.Size(137, 17)
        Me.Strap.TabIndex = 12
        Me.Strap.Text = "Sword Strap equipped?"
        Me.Strap.UseVisualStyleBackColor = True
        '
        'Suppa
        '
        Me.Suppa.AutoSize = True
        Me.Suppa.Location = New System.Drawing.Point(204, 108)
        Me.Suppa.Name = "Suppa"
        Me.Suppa.Size = New System.Drawing.Size(89, 17)
        Me.Suppa.TabIndex = 11
        Me.Suppa.Text = "Suppanomimi"
        Me.Suppa.UseVisualStyleBackColor = True
        Me.Suppa.Visible = False
        '
        'Chain
        '
        Me.Chain.AutoSize = True
        Me.Chain.Location = New System.Drawing.Point(204, 85)
        Me.Chain.Name = "Chain"
        Me.Chain.Size = New System.Drawing.Size(116, 17)
        Me.Chain.TabIndex = 10
        Me.Chain.Text = "Ninja Chainmail(+1)"
        Me.Chain.UseVisualStyleBackColor = True
        Me.Chain.Visible = False
        '
        'Koga
        '
        Me.Koga.AutoSize = True
        Me.Koga.Location = New System.Drawing.Point(86, 108)
        Me.Koga.Name = "Koga"
        Me.Koga.Size = New System.Drawing.Size(112, 17)
        Me.Koga.TabIndex = 9
        Me.Koga.Text = "Koga Hakama(+1)"
        Me.Koga.UseVisualStyleBackColor = True
        Me.Koga.Visible = False
        '
        'Sarashi
        '
        Me.Sarashi.AutoSize = True
        Me.Sarashi.Location = New System.Drawing.Point(86, 85)
        Me.Sarashi.Name = "Sarashi"
        Me.Sarashi.Size = New System.Drawing.Size(61, 17)
        Me.Sarashi.TabIndex = 8
        Me.Sarashi.Text = "Sarashi"
        Me.Sarashi.UseVisualStyleBackColor = True
        Me.Sarashi.Visible = False
        '
        'TraitLevel
        '
        Me.TraitLevel.Enabled = False
        Me.TraitLevel.Location = New System.Drawing.Point(86, 59)
        Me.TraitLevel.Name = "TraitLevel"
        Me.TraitLevel.Size = New System.Drawing.Size(158, 20)
        Me.TraitLevel.TabIndex = 7
        Me.TraitLevel.Text = "Dual Wield Trait Level"
        Me.TraitLevel.Visible = False
        '
        'DualW
        '
        Me.DualW.Location = New System.Drawing.Point(6, 32)
        Me.DualW.Name = "DualW"
        Me.DualW.Size = New System.Drawing.Size(74, 20)
        Me.DualW.TabIndex = 6
        Me.DualW.Text = "Dual Weild?"
        Me.DualW.UseVisualStyleBackColor = True
        '
        'DualText
        '
        Me.DualText.Enabled = False
        Me.DualText.Location = New System.Drawing.Point(86, 33)
        Me.DualText.Name = "DualText"
        Me.DualText.Size = New System.Drawing.Size(158, 20)
        Me.DualText.TabIndex = 5
        Me.DualText.Text = "Enter Weapon Delay 2"
        Me.DualText.Visible = False
        '
        'Storebutton
        '
        Me.Storebutton.Location = New System.Drawing.Point(6, 135)
        Me.Storebutton.Name = "Storebutton"
        Me.Storebutton.Size = New System.Drawing.Size(74, 20)
        Me.Storebutton.TabIndex = 4
        Me.Storebutton.Text = "Store TP?"
        Me.Storebutton.UseVisualStyleBackColor = True
        '
        'Output
        '
        Me.Output.AutoSize = True
        Me.Output.Location = New System.Drawing.Point(86, 185)
        Me.Output.Name = "Output"
        Me.Output.Size = New System.Drawing.Size(0, 13)
        Me.Output.TabIndex = 3
        '
        'Store
        '
        Me.Store.Enabled = False
        Me.Store.Location = New System.Drawing.Point(86, 135)
        Me.Store.Name = "Store"
        Me.Store.Size = New System.Drawing.Size(158, 20)
        Me.Store.TabIndex = 2
        Me.Store.Text = "Enter Store TP ammount"
        Me.Store.Visible = False
        '
        'WeaponDelay
        '
        Me.WeaponDelay.Location = New System.Drawing.Point(6, 6)
        Me.WeaponDelay.Name = "WeaponDelay"
        Me.WeaponDelay.Size = New System.Drawing.Size(158, 20)
        Me.WeaponDelay.TabIndex = 1
        Me.WeaponDelay.Text = "Enter Weapon Delay"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Out2)
        Me.TabPage2.Controls.Add(Me.Delay2)
        Me.TabPage2.Controls.Add(Me.HitsNo)
        Me.TabPage2.Controls.Add(Me.Go2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(333, 205)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Store TP"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Out2
        '
        Me.Out2.AutoSize = True
        Me.Out2.Location = New System.Drawing.Point(99, 186)
        Me.Out2.Name = "Out2"
        Me.Out2.Size = New System.Drawing.Size(7, 13)
        Me.Out2.TabIndex = 3
        Me.Out2.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Delay2
        '
        Me.Delay2.Location = New System.Drawing.Point(6, 32)
        Me.Delay2.Name = "Delay2"
        Me.Delay2.Size = New System.Drawing.Size(158, 20)
        Me.Delay2.TabIndex = 2
        Me.Delay2.Text = "Weapon Delay"
        '
        'HitsNo
        '
        Me.HitsNo.Location = New System.Drawing.Point(6, 6)
        Me.HitsNo.Name = "HitsNo"
        Me.HitsNo.Size = New System.Drawing.Size(158, 20)
        Me.HitsNo.TabIndex = 1
        Me.HitsNo.Text = "Desired Number of Hits"
        '
        'Go2
        '
        Me.Go2.Location = New System.Drawing.Point(6, 177)
        Me.Go2.Name = "Go2"
        Me.Go2.Size = New System.Drawing.Size(63, 22)
        Me.Go2.TabIndex = 0
        Me.Go2.Text = "Go"
        Me.Go2.UseVisualStyleBackColor = True
        '
        'TPcalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 255)
        Me.Controls.Add(Me.Tabs)
        Me.Name = "Form1"
        Me.Text = "TP calculator by Allatec"
        Me.Tabs.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Go As System.Windows.Forms.Button
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents WeaponDelay As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Store As System.Windows.Forms.TextBox
    Friend WithEvents Output As System.Windows.Forms.Label
    Friend WithEvents Storebutton As System.Windows.Forms.Button
    Friend WithEvents DualW As System.Windows.Forms.Button
    Friend WithEvents DualText As System.Windows.Forms.TextBox
    Friend WithEvents TraitLevel As System.Windows.Forms.TextBox
    Friend WithEvents Suppa As System.Windows.Forms.CheckBox
    Friend WithEvents Chain As System.Windows.Forms.CheckBox
    Friend WithEvents Koga As System.Windows.Forms.CheckBox
    Friend WithEvents Sarashi As System.Windows.Forms.CheckBox
    Friend WithEvents Go2 As System.Windows.Forms.Button
    Friend WithEvents Delay2 As System.Windows.Forms.TextBox
    Friend WithEvents HitsNo As System.Windows.Forms.TextBox
    Friend WithEvents Out2 As System.Windows.Forms.Label
    Friend WithEvents Strap As System.Windows.Forms.CheckBox

End Class
