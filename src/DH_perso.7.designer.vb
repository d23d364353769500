Partial Class DH_perso
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DH_perso))
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Label44)
        Me.GroupBox39.Controls.Add(Me.ComboBox_bonus_competences_bonus)
        Me.GroupBox39.Controls.Add(Me.Bouton_valider_bonus_competences_bonus)
        Me.GroupBox39.Location = New System.Drawing.Point(6, 79)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox39.TabIndex = 4
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "Bonus aux Compétences"
        '
        'TextBox_bonus_competences
        '
        Me.TextBox_bonus_competences.Location = New System.Drawing.Point(325, 20)
        Me.TextBox_bonus_competences.MaxLength = 3
        Me.TextBox_bonus_competences.Name = "TextBox_bonus_competences"
        Me.TextBox_bonus_competences.Size = New System.Drawing.Size(32, 20)
        Me.TextBox_bonus_competences.TabIndex = 3
        Me.TextBox_bonus_competences.Text = "0"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(306, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "+"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_bonus_competences_bonus
        '
        Me.ComboBox_bonus_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_bonus_competences_bonus.FormattingEnabled = True
        Me.ComboBox_bonus_competences_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_bonus_competences_bonus.Name = "ComboBox_bonus_competences_bonus"
        Me.ComboBox_bonus_competences_bonus.Size = New System.Drawing.Size(294, 21)
        Me.ComboBox_bonus_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_bonus_competences_bonus
        '
        Me.Bouton_valider_bonus_competences_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_bonus_competences_bonus.Name = "Bouton_valider_bonus_competences_bonus"
        Me.Bouton_valider_bonus_competences_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_bonus_competences_bonus.TabIndex = 1
        Me.Bouton_valider_bonus_competences_bonus.Text = "Valider"
        Me.Bouton_valider_bonus_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.ComboBox_competences_bonus)
        Me.GroupBox48.Controls.Add(Me.Bouton_valider_competences_bonus)
        Me.GroupBox48.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox48.TabIndex = 3
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Compétences"
        '
        'ComboBox_competences_bonus
        '
        Me.ComboBox_competences_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_competences_bonus.FormattingEnabled = True
        Me.ComboBox_competences_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_competences_bonus.Name = "ComboBox_competences_bonus"
        Me.ComboBox_competences_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_competences_bonus.TabIndex = 0
        '
        'Bouton_valider_competences_bonus
        '
        Me.Bouton_valider_competences_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_competences_bonus.Name = "Bouton_valider_competences_bonus"
        Me.Bouton_valider_competences_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_competences_bonus.TabIndex = 1
        Me.Bouton_valider_competences_bonus.Text = "Valider"
        Me.Bouton_valider_competences_bonus.UseVisualStyleBackColor = True
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.ComboBox_talent_bonus)
        Me.GroupBox49.Controls.Add(Me.Bouton_valider_talent_bonus)
        Me.GroupBox49.Location = New System.Drawing.Point(6, 139)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(458, 54)
        Me.GroupBox49.TabIndex = 2
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Talents"
        '
        'ComboBox_talent_bonus
        '
        Me.ComboBox_talent_bonus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_talent_bonus.FormattingEnabled = True
        Me.ComboBox_talent_bonus.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox_talent_bonus.Name = "ComboBox_talent_bonus"
        Me.ComboBox_talent_bonus.Size = New System.Drawing.Size(351, 21)
        Me.ComboBox_talent_bonus.Sorted = True
        Me.ComboBox_talent_bonus.TabIndex = 0
        '
        'Bouton_valider_talent_bonus
        '
        Me.Bouton_valider_talent_bonus.Location = New System.Drawing.Point(363, 17)
        Me.Bouton_valider_talent_bonus.Name = "Bouton_valider_talent_bonus"
        Me.Bouton_valider_talent_bonus.Size = New System.Drawing.Size(89, 23)
        Me.Bouton_valider_talent_bonus.TabIndex = 1
        Me.Bouton_valider_talent_bonus.Text = "Valider"
        Me.Bouton_valider_talent_bonus.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(464, 25)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(267, 23)
        Me.ProgressBar1.TabIndex = 20
        Me.ProgressBar1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_bouton_sauvegarder, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(1402, 25)
        Me.ToolStrip1.TabIndex = 22
        '
        'ToolStrip_bouton_sauvegarder
        '
        Me.ToolStrip_bouton_sauvegarder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_bouton_sauvegarder.Image = My.Resources.Resources.disk
        Me.ToolStrip_bouton_sauvegarder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_bouton_sauvegarder.Name = "ToolStrip_bouton_sauvegarder"
        Me.ToolStrip_bouton_sauvegarder.Size = New System.Drawing.Size(23, 22)
        Me.ToolStrip_bouton_sauvegarder.Text = "Sauvegarder"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FeuilleOfficielleToolStripMenuItem, Me.FeuilleParBridenorToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.pdf
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripDropDownButton1.Text = "Impression PDF"
        '
        'FeuilleOfficielleToolStripMenuItem
        '
        Me.FeuilleOfficielleToolStripMenuItem.Name = "FeuilleOfficielleToolStripMenuItem"
        Me.FeuilleOfficielleToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.FeuilleOfficielleToolStripMenuItem.Text = "Feuille Officielle"
        '
        'FeuilleParBridenorToolStripMenuItem
        '
        Me.FeuilleParBridenorToolStripMenuItem.Name = "FeuilleParBridenorToolStripMenuItem"
        Me.FeuilleParBridenorToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.FeuilleParBridenorToolStripMenuItem.Text = "Feuille par Bridenor"
        '
        'DH_perso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1402, 874)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DH_perso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personnage Dark Heresy"
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox_assermentation.ResumeLayout(False)
        Me.GroupBox_assermentation.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox_origine.ResumeLayout(False)
        Me.GroupBox_origine.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox_corruption.ResumeLayout(False)
        Me.GroupBox_corruption.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.FlowLayoutPanel8.ResumeLayout(False)
        Me.FlowLayoutPanel9.ResumeLayout(False)
        Me.FlowLayoutPanel10.ResumeLayout(False)
        Me.GroupBox_competences.ResumeLayout(False)
        Me.FlowLayoutPanel11.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Caracs.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.Monde_carriere.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox_historique.ResumeLayout(False)
        Me.GroupBox_historique.PerformLayout()
        Me.comps.ResumeLayout(False)
        Me.GroupBox_competences_2.ResumeLayout(False)
        Me.FlowLayoutPanel12.ResumeLayout(False)
        Me.talents.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.equipement.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        CType(Me.DataGrid_armures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.DataGrid_armes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.pouvoirs.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.mutations.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.Bonus.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
