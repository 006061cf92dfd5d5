Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.Label6.Name = "Label6"
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCfg.Image = My.Resources.Resources.prova_conf_trasp
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.BackColor = System.Drawing.Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.ForeColor = System.Drawing.Color.Black
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadStrum
        '
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.BackColor = System.Drawing.Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label168)
        Me.TabPage29.Controls.Add(Me.btnSendMultipleStrum)
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.ForeColor = System.Drawing.Color.Black
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        '
        'btnSendMultipleStrum
        '
        resources.ApplyResources(Me.btnSendMultipleStrum, "btnSendMultipleStrum")
        Me.btnSendMultipleStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSendMultipleStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendMultipleStrum.Image = My.Resources.Resources.invia_a_z_multipli_trasp
        Me.btnSendMultipleStrum.Name = "btnSendMultipleStrum"
        Me.btnSendMultipleStrum.UseVisualStyleBackColor = False
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'pBar3
        '
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendStrum
        '
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage33
        '
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.BackColor = System.Drawing.Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.gbTestConf8)
        Me.TabPage33.Controls.Add(Me.gbTestConf7)
        Me.TabPage33.Controls.Add(Me.gbTestConf6)
        Me.TabPage33.Controls.Add(Me.gbTestConf5)
        Me.TabPage33.Controls.Add(Me.gbTestConf4)
        Me.TabPage33.Controls.Add(Me.gbTestConf3)
        Me.TabPage33.Controls.Add(Me.gbTestConf2)
        Me.TabPage33.Controls.Add(Me.gbTestConf1)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'gbTestConf8
        '
        resources.ApplyResources(Me.gbTestConf8, "gbTestConf8")
        Me.gbTestConf8.Controls.Add(Me.tbMisuraScalata8)
        Me.gbTestConf8.Controls.Add(Me.Label2)
        Me.gbTestConf8.Controls.Add(Me.tbTipoIng8)
        Me.gbTestConf8.Controls.Add(Me.Label4)
        Me.gbTestConf8.Controls.Add(Me.Label16)
        Me.gbTestConf8.Controls.Add(Me.picLedErroreOverflow8)
        Me.gbTestConf8.ForeColor = System.Drawing.Color.White
        Me.gbTestConf8.Name = "gbTestConf8"
        Me.gbTestConf8.TabStop = False
        '
        'tbMisuraScalata8
        '
        resources.ApplyResources(Me.tbMisuraScalata8, "tbMisuraScalata8")
        Me.tbMisuraScalata8.Name = "tbMisuraScalata8"
        Me.tbMisuraScalata8.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'tbTipoIng8
        '
        resources.ApplyResources(Me.tbTipoIng8, "tbTipoIng8")
        Me.tbTipoIng8.Name = "tbTipoIng8"
        Me.tbTipoIng8.ReadOnly = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'picLedErroreOverflow8
        '
        resources.ApplyResources(Me.picLedErroreOverflow8, "picLedErroreOverflow8")
        Me.picLedErroreOverflow8.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow8.Name = "picLedErroreOverflow8"
        Me.picLedErroreOverflow8.TabStop = False
        '
        'gbTestConf7
        '
        resources.ApplyResources(Me.gbTestConf7, "gbTestConf7")
        Me.gbTestConf7.Controls.Add(Me.tbMisuraScalata7)
        Me.gbTestConf7.Controls.Add(Me.Label48)
        Me.gbTestConf7.Controls.Add(Me.tbTipoIng7)
        Me.gbTestConf7.Controls.Add(Me.Label54)
        Me.gbTestConf7.Controls.Add(Me.Label62)
        Me.gbTestConf7.Controls.Add(Me.picLedErroreOverflow7)
        Me.gbTestConf7.ForeColor = System.Drawing.Color.White
        Me.gbTestConf7.Name = "gbTestConf7"
        Me.gbTestConf7.TabStop = False
        '
        'tbMisuraScalata7
        '
        resources.ApplyResources(Me.tbMisuraScalata7, "tbMisuraScalata7")
        Me.tbMisuraScalata7.Name = "tbMisuraScalata7"
        Me.tbMisuraScalata7.ReadOnly = True
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'tbTipoIng7
        '
        resources.ApplyResources(Me.tbTipoIng7, "tbTipoIng7")
        Me.tbTipoIng7.Name = "tbTipoIng7"
        Me.tbTipoIng7.ReadOnly = True
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'picLedErroreOverflow7
        '
        resources.ApplyResources(Me.picLedErroreOverflow7, "picLedErroreOverflow7")
        Me.picLedErroreOverflow7.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow7.Name = "picLedErroreOverflow7"
        Me.picLedErroreOverflow7.TabStop = False
        '
        'gbTestConf6
        '
        resources.ApplyResources(Me.gbTestConf6, "gbTestConf6")
        Me.gbTestConf6.Controls.Add(Me.tbMisuraScalata6)
        Me.gbTestConf6.Controls.Add(Me.Label65)
        Me.gbTestConf6.Controls.Add(Me.tbTipoIng6)
        Me.gbTestConf6.Controls.Add(Me.Label66)
        Me.gbTestConf6.Controls.Add(Me.Label69)
        Me.gbTestConf6.Controls.Add(Me.picLedErroreOverflow6)
        Me.gbTestConf6.ForeColor = System.Drawing.Color.White
        Me.gbTestConf6.Name = "gbTestConf6"
        Me.gbTestConf6.TabStop = False
        '
        'tbMisuraScalata6
        '
        resources.ApplyResources(Me.tbMisuraScalata6, "tbMisuraScalata6")
        Me.tbMisuraScalata6.Name = "tbMisuraScalata6"
        Me.tbMisuraScalata6.ReadOnly = True
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'tbTipoIng6
        '
        resources.ApplyResources(Me.tbTipoIng6, "tbTipoIng6")
        Me.tbTipoIng6.Name = "tbTipoIng6"
        Me.tbTipoIng6.ReadOnly = True
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        '
        'picLedErroreOverflow6
        '
        resources.ApplyResources(Me.picLedErroreOverflow6, "picLedErroreOverflow6")
        Me.picLedErroreOverflow6.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow6.Name = "picLedErroreOverflow6"
        Me.picLedErroreOverflow6.TabStop = False
        '
        'gbTestConf5
        '
        resources.ApplyResources(Me.gbTestConf5, "gbTestConf5")
        Me.gbTestConf5.Controls.Add(Me.tbMisuraScalata5)
        Me.gbTestConf5.Controls.Add(Me.Label83)
        Me.gbTestConf5.Controls.Add(Me.tbTipoIng5)
        Me.gbTestConf5.Controls.Add(Me.Label84)
        Me.gbTestConf5.Controls.Add(Me.Label86)
        Me.gbTestConf5.Controls.Add(Me.picLedErroreOverflow5)
        Me.gbTestConf5.ForeColor = System.Drawing.Color.White
        Me.gbTestConf5.Name = "gbTestConf5"
        Me.gbTestConf5.TabStop = False
        '
        'tbMisuraScalata5
        '
        resources.ApplyResources(Me.tbMisuraScalata5, "tbMisuraScalata5")
        Me.tbMisuraScalata5.Name = "tbMisuraScalata5"
        Me.tbMisuraScalata5.ReadOnly = True
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
        '
        'tbTipoIng5
        '
        resources.ApplyResources(Me.tbTipoIng5, "tbTipoIng5")
        Me.tbTipoIng5.Name = "tbTipoIng5"
        Me.tbTipoIng5.ReadOnly = True
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Name = "Label84"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        '
        'picLedErroreOverflow5
        '
        resources.ApplyResources(Me.picLedErroreOverflow5, "picLedErroreOverflow5")
        Me.picLedErroreOverflow5.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow5.Name = "picLedErroreOverflow5"
        Me.picLedErroreOverflow5.TabStop = False
        '
        'gbTestConf4
        '
        resources.ApplyResources(Me.gbTestConf4, "gbTestConf4")
        Me.gbTestConf4.Controls.Add(Me.tbMisuraScalata4)
        Me.gbTestConf4.Controls.Add(Me.Label47)
        Me.gbTestConf4.Controls.Add(Me.tbTipoIng4)
        Me.gbTestConf4.Controls.Add(Me.Label61)
        Me.gbTestConf4.Controls.Add(Me.Label97)
        Me.gbTestConf4.Controls.Add(Me.picLedErroreOverflow4)
        Me.gbTestConf4.ForeColor = System.Drawing.Color.White
        Me.gbTestConf4.Name = "gbTestConf4"
        Me.gbTestConf4.TabStop = False
        '
        'tbMisuraScalata4
        '
        resources.ApplyResources(Me.tbMisuraScalata4, "tbMisuraScalata4")
        Me.tbMisuraScalata4.Name = "tbMisuraScalata4"
        Me.tbMisuraScalata4.ReadOnly = True
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        '
        'tbTipoIng4
        '
        resources.ApplyResources(Me.tbTipoIng4, "tbTipoIng4")
        Me.tbTipoIng4.Name = "tbTipoIng4"
        Me.tbTipoIng4.ReadOnly = True
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Name = "Label97"
        '
        'picLedErroreOverflow4
        '
        resources.ApplyResources(Me.picLedErroreOverflow4, "picLedErroreOverflow4")
        Me.picLedErroreOverflow4.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow4.Name = "picLedErroreOverflow4"
        Me.picLedErroreOverflow4.TabStop = False
        '
        'gbTestConf3
        '
        resources.ApplyResources(Me.gbTestConf3, "gbTestConf3")
        Me.gbTestConf3.Controls.Add(Me.tbMisuraScalata3)
        Me.gbTestConf3.Controls.Add(Me.Label75)
        Me.gbTestConf3.Controls.Add(Me.tbTipoIng3)
        Me.gbTestConf3.Controls.Add(Me.Label80)
        Me.gbTestConf3.Controls.Add(Me.Label96)
        Me.gbTestConf3.Controls.Add(Me.picLedErroreOverflow3)
        Me.gbTestConf3.ForeColor = System.Drawing.Color.White
        Me.gbTestConf3.Name = "gbTestConf3"
        Me.gbTestConf3.TabStop = False
        '
        'tbMisuraScalata3
        '
        resources.ApplyResources(Me.tbMisuraScalata3, "tbMisuraScalata3")
        Me.tbMisuraScalata3.Name = "tbMisuraScalata3"
        Me.tbMisuraScalata3.ReadOnly = True
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        '
        'tbTipoIng3
        '
        resources.ApplyResources(Me.tbTipoIng3, "tbTipoIng3")
        Me.tbTipoIng3.Name = "tbTipoIng3"
        Me.tbTipoIng3.ReadOnly = True
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Name = "Label80"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Name = "Label96"
        '
        'picLedErroreOverflow3
        '
        resources.ApplyResources(Me.picLedErroreOverflow3, "picLedErroreOverflow3")
        Me.picLedErroreOverflow3.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow3.Name = "picLedErroreOverflow3"
        Me.picLedErroreOverflow3.TabStop = False
        '
        'gbTestConf2
        '
        resources.ApplyResources(Me.gbTestConf2, "gbTestConf2")
        Me.gbTestConf2.Controls.Add(Me.tbMisuraScalata2)
        Me.gbTestConf2.Controls.Add(Me.Label11)
        Me.gbTestConf2.Controls.Add(Me.tbTipoIng2)
        Me.gbTestConf2.Controls.Add(Me.Label15)
        Me.gbTestConf2.Controls.Add(Me.Label95)
        Me.gbTestConf2.Controls.Add(Me.picLedErroreOverflow2)
        Me.gbTestConf2.ForeColor = System.Drawing.Color.White
        Me.gbTestConf2.Name = "gbTestConf2"
        Me.gbTestConf2.TabStop = False
        '
        'tbMisuraScalata2
        '
        resources.ApplyResources(Me.tbMisuraScalata2, "tbMisuraScalata2")
        Me.tbMisuraScalata2.Name = "tbMisuraScalata2"
        Me.tbMisuraScalata2.ReadOnly = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        '
        'tbTipoIng2
        '
        resources.ApplyResources(Me.tbTipoIng2, "tbTipoIng2")
        Me.tbTipoIng2.Name = "tbTipoIng2"
        Me.tbTipoIng2.ReadOnly = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Name = "Label95"
        '
        'picLedErroreOverflow2
        '
        resources.ApplyResources(Me.picLedErroreOverflow2, "picLedErroreOverflow2")
        Me.picLedErroreOverflow2.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow2.Name = "picLedErroreOverflow2"
        Me.picLedErroreOverflow2.TabStop = False
        '
        'gbTestConf1
        '
        resources.ApplyResources(Me.gbTestConf1, "gbTestConf1")
        Me.gbTestConf1.Controls.Add(Me.tbMisuraScalata1)
        Me.gbTestConf1.Controls.Add(Me.Label3)
        Me.gbTestConf1.Controls.Add(Me.tbTipoIng1)
        Me.gbTestConf1.Controls.Add(Me.Label166)
        Me.gbTestConf1.Controls.Add(Me.Label93)
        Me.gbTestConf1.Controls.Add(Me.picLedErroreOverflow1)
        Me.gbTestConf1.ForeColor = System.Drawing.Color.White
        Me.gbTestConf1.Name = "gbTestConf1"
        Me.gbTestConf1.TabStop = False
        '
        'tbMisuraScalata1
        '
        resources.ApplyResources(Me.tbMisuraScalata1, "tbMisuraScalata1")
        Me.tbMisuraScalata1.Name = "tbMisuraScalata1"
        Me.tbMisuraScalata1.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'tbTipoIng1
        '
        resources.ApplyResources(Me.tbTipoIng1, "tbTipoIng1")
        Me.tbTipoIng1.Name = "tbTipoIng1"
        Me.tbTipoIng1.ReadOnly = True
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.ForeColor = System.Drawing.Color.White
        Me.Label166.Name = "Label166"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Name = "Label93"
        '
        'picLedErroreOverflow1
        '
        resources.ApplyResources(Me.picLedErroreOverflow1, "picLedErroreOverflow1")
        Me.picLedErroreOverflow1.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreOverflow1.Name = "picLedErroreOverflow1"
        Me.picLedErroreOverflow1.TabStop = False
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        '
        'pBarReading
        '
        resources.ApplyResources(Me.pBarReading, "pBarReading")
        Me.pBarReading.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Value = 50
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage1.Controls.Add(Me.Label116)
        Me.TabPage1.Controls.Add(Me.DratefenGroupBox18)
        Me.TabPage1.Controls.Add(Me.cmbModbusCom)
        Me.TabPage1.Controls.Add(Me.Label109)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        '
        'DratefenGroupBox18
        '
        resources.ApplyResources(Me.DratefenGroupBox18, "DratefenGroupBox18")
        Me.DratefenGroupBox18.Controls.Add(Me.Label112)
        Me.DratefenGroupBox18.Controls.Add(Me.Label111)
        Me.DratefenGroupBox18.Controls.Add(Me.Label110)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusParity)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusBaud)
        Me.DratefenGroupBox18.Controls.Add(Me.numModbusAddr)
        Me.DratefenGroupBox18.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox18.Name = "DratefenGroupBox18"
        Me.DratefenGroupBox18.TabStop = False
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        '
        'cmbModbusParity
        '
        resources.ApplyResources(Me.cmbModbusParity, "cmbModbusParity")
        Me.cmbModbusParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusParity.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {resources.GetString("cmbModbusParity.Items"), resources.GetString("cmbModbusParity.Items1"), resources.GetString("cmbModbusParity.Items2")})
        Me.cmbModbusParity.Name = "cmbModbusParity"
        '
        'cmbModbusBaud
        '
        resources.ApplyResources(Me.cmbModbusBaud, "cmbModbusBaud")
        Me.cmbModbusBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {resources.GetString("cmbModbusBaud.Items"), resources.GetString("cmbModbusBaud.Items1"), resources.GetString("cmbModbusBaud.Items2"), resources.GetString("cmbModbusBaud.Items3"), resources.GetString("cmbModbusBaud.Items4"), resources.GetString("cmbModbusBaud.Items5"), resources.GetString("cmbModbusBaud.Items6")})
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        '
        'numModbusAddr
        '
        resources.ApplyResources(Me.numModbusAddr, "numModbusAddr")
        Me.numModbusAddr.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numModbusAddr.ForeColor = System.Drawing.Color.Black
        Me.numModbusAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddr.Name = "numModbusAddr"
        Me.numModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbModbusCom
        '
        resources.ApplyResources(Me.cmbModbusCom, "cmbModbusCom")
        Me.cmbModbusCom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusCom.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Name = "cmbModbusCom"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        '
        'TabPage7
        '
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage7.Controls.Add(Me.GroupBox43)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBoxProtocol)
        Me.TabPage7.Controls.Add(Me.Label133)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        resources.ApplyResources(Me.GroupBox43, "GroupBox43")
        Me.GroupBox43.Controls.Add(Me.Label148)
        Me.GroupBox43.Controls.Add(Me.cmbMBon)
        Me.GroupBox43.ForeColor = System.Drawing.Color.White
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.TabStop = False
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        '
        'cmbMBon
        '
        resources.ApplyResources(Me.cmbMBon, "cmbMBon")
        Me.cmbMBon.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbMBon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMBon.ForeColor = System.Drawing.Color.Black
        Me.cmbMBon.FormattingEnabled = True
        Me.cmbMBon.Items.AddRange(New Object() {resources.GetString("cmbMBon.Items"), resources.GetString("cmbMBon.Items1")})
        Me.cmbMBon.Name = "cmbMBon"
        '
        'DratefenGroupBoxProtocol
        '
        resources.ApplyResources(Me.DratefenGroupBoxProtocol, "DratefenGroupBoxProtocol")
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownModbusNewAddr2)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownDelay)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label119)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label89)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewParity)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label139)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label138)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewBaud)
        Me.DratefenGroupBoxProtocol.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBoxProtocol.Name = "DratefenGroupBoxProtocol"
        Me.DratefenGroupBoxProtocol.TabStop = False
        '
        'NumericUpDownModbusNewAddr2
        '
        resources.ApplyResources(Me.NumericUpDownModbusNewAddr2, "NumericUpDownModbusNewAddr2")
        Me.NumericUpDownModbusNewAddr2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownModbusNewAddr2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownModbusNewAddr2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr2.Name = "NumericUpDownModbusNewAddr2"
        Me.NumericUpDownModbusNewAddr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDownDelay
        '
        resources.ApplyResources(Me.NumericUpDownDelay, "NumericUpDownDelay")
        Me.NumericUpDownDelay.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownDelay.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownDelay.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownDelay.Name = "NumericUpDownDelay"
        Me.NumericUpDownDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        '
        'ComboBoxNewParity
        '
        resources.ApplyResources(Me.ComboBoxNewParity, "ComboBoxNewParity")
        Me.ComboBoxNewParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNewParity.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewParity.FormattingEnabled = True
        Me.ComboBoxNewParity.Items.AddRange(New Object() {resources.GetString("ComboBoxNewParity.Items"), resources.GetString("ComboBoxNewParity.Items1"), resources.GetString("ComboBoxNewParity.Items2")})
        Me.ComboBoxNewParity.Name = "ComboBoxNewParity"
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        '
        'ComboBoxNewBaud
        '
        resources.ApplyResources(Me.ComboBoxNewBaud, "ComboBoxNewBaud")
        Me.ComboBoxNewBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNewBaud.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewBaud.FormattingEnabled = True
        Me.ComboBoxNewBaud.Items.AddRange(New Object() {resources.GetString("ComboBoxNewBaud.Items"), resources.GetString("ComboBoxNewBaud.Items1"), resources.GetString("ComboBoxNewBaud.Items2"), resources.GetString("ComboBoxNewBaud.Items3"), resources.GetString("ComboBoxNewBaud.Items4"), resources.GetString("ComboBoxNewBaud.Items5"), resources.GetString("ComboBoxNewBaud.Items6"), resources.GetString("ComboBoxNewBaud.Items7")})
        Me.ComboBoxNewBaud.Name = "ComboBoxNewBaud"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage5.Controls.Add(Me.Label79)
        Me.TabPage5.Controls.Add(Me.GroupBoxIngresso4)
        Me.TabPage5.Controls.Add(Me.ComboBoxIN4Type)
        Me.TabPage5.Controls.Add(Me.Label199)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        '
        'GroupBoxIngresso4
        '
        resources.ApplyResources(Me.GroupBoxIngresso4, "GroupBoxIngresso4")
        Me.GroupBoxIngresso4.Controls.Add(Me.ComboBox_Speed4)
        Me.GroupBoxIngresso4.Controls.Add(Me.Label82)
        Me.GroupBoxIngresso4.Controls.Add(Me.Label88)
        Me.GroupBoxIngresso4.Controls.Add(Me.Label90)
        Me.GroupBoxIngresso4.Controls.Add(Me.Label91)
        Me.GroupBoxIngresso4.Controls.Add(Me.nudFineScalaIngresso4)
        Me.GroupBoxIngresso4.Controls.Add(Me.Label189)
        Me.GroupBoxIngresso4.Controls.Add(Me.nudInizioScalaIngresso4)
        Me.GroupBoxIngresso4.Controls.Add(Me.tbUnitaMisuraFi4)
        Me.GroupBoxIngresso4.Controls.Add(Me.nudFineScala4)
        Me.GroupBoxIngresso4.Controls.Add(Me.tbUnitaMisuraIn4)
        Me.GroupBoxIngresso4.Controls.Add(Me.Label192)
        Me.GroupBoxIngresso4.Controls.Add(Me.nudInizioScala4)
        Me.GroupBoxIngresso4.Controls.Add(Me.Label194)
        Me.GroupBoxIngresso4.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso4.Name = "GroupBoxIngresso4"
        Me.GroupBoxIngresso4.TabStop = False
        '
        'ComboBox_Speed4
        '
        resources.ApplyResources(Me.ComboBox_Speed4, "ComboBox_Speed4")
        Me.ComboBox_Speed4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Speed4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Speed4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Speed4.FormattingEnabled = True
        Me.ComboBox_Speed4.Items.AddRange(New Object() {resources.GetString("ComboBox_Speed4.Items"), resources.GetString("ComboBox_Speed4.Items1"), resources.GetString("ComboBox_Speed4.Items2"), resources.GetString("ComboBox_Speed4.Items3")})
        Me.ComboBox_Speed4.Name = "ComboBox_Speed4"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Name = "Label90"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        '
        'nudFineScalaIngresso4
        '
        resources.ApplyResources(Me.nudFineScalaIngresso4, "nudFineScalaIngresso4")
        Me.nudFineScalaIngresso4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScalaIngresso4.ForeColor = System.Drawing.Color.Black
        Me.nudFineScalaIngresso4.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudFineScalaIngresso4.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudFineScalaIngresso4.Name = "nudFineScalaIngresso4"
        Me.nudFineScalaIngresso4.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'Label189
        '
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.ForeColor = System.Drawing.Color.White
        Me.Label189.Name = "Label189"
        '
        'nudInizioScalaIngresso4
        '
        resources.ApplyResources(Me.nudInizioScalaIngresso4, "nudInizioScalaIngresso4")
        Me.nudInizioScalaIngresso4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScalaIngresso4.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScalaIngresso4.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInizioScalaIngresso4.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudInizioScalaIngresso4.Name = "nudInizioScalaIngresso4"
        Me.nudInizioScalaIngresso4.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'tbUnitaMisuraFi4
        '
        resources.ApplyResources(Me.tbUnitaMisuraFi4, "tbUnitaMisuraFi4")
        Me.tbUnitaMisuraFi4.Name = "tbUnitaMisuraFi4"
        Me.tbUnitaMisuraFi4.ReadOnly = True
        '
        'nudFineScala4
        '
        resources.ApplyResources(Me.nudFineScala4, "nudFineScala4")
        Me.nudFineScala4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala4.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudFineScala4.Name = "nudFineScala4"
        Me.nudFineScala4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'tbUnitaMisuraIn4
        '
        resources.ApplyResources(Me.tbUnitaMisuraIn4, "tbUnitaMisuraIn4")
        Me.tbUnitaMisuraIn4.Name = "tbUnitaMisuraIn4"
        Me.tbUnitaMisuraIn4.ReadOnly = True
        '
        'Label192
        '
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.ForeColor = System.Drawing.Color.White
        Me.Label192.Name = "Label192"
        '
        'nudInizioScala4
        '
        resources.ApplyResources(Me.nudInizioScala4, "nudInizioScala4")
        Me.nudInizioScala4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala4.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala4.Name = "nudInizioScala4"
        Me.nudInizioScala4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label194
        '
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.ForeColor = System.Drawing.Color.White
        Me.Label194.Name = "Label194"
        '
        'ComboBoxIN4Type
        '
        resources.ApplyResources(Me.ComboBoxIN4Type, "ComboBoxIN4Type")
        Me.ComboBoxIN4Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxIN4Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIN4Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxIN4Type.FormattingEnabled = True
        Me.ComboBoxIN4Type.Items.AddRange(New Object() {resources.GetString("ComboBoxIN4Type.Items"), resources.GetString("ComboBoxIN4Type.Items1"), resources.GetString("ComboBoxIN4Type.Items2")})
        Me.ComboBoxIN4Type.Name = "ComboBoxIN4Type"
        '
        'Label199
        '
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.ForeColor = System.Drawing.Color.White
        Me.Label199.Name = "Label199"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage6.Controls.Add(Me.Label151)
        Me.TabPage6.Controls.Add(Me.GroupBoxIngresso5)
        Me.TabPage6.Controls.Add(Me.ComboBoxIN5Type)
        Me.TabPage6.Controls.Add(Me.Label211)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label151
        '
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Name = "Label151"
        '
        'GroupBoxIngresso5
        '
        resources.ApplyResources(Me.GroupBoxIngresso5, "GroupBoxIngresso5")
        Me.GroupBoxIngresso5.Controls.Add(Me.Label212)
        Me.GroupBoxIngresso5.Controls.Add(Me.ComboBox_Speed5)
        Me.GroupBoxIngresso5.Controls.Add(Me.Label156)
        Me.GroupBoxIngresso5.Controls.Add(Me.Label157)
        Me.GroupBoxIngresso5.Controls.Add(Me.Label158)
        Me.GroupBoxIngresso5.Controls.Add(Me.nudFineScalaIngresso5)
        Me.GroupBoxIngresso5.Controls.Add(Me.Label160)
        Me.GroupBoxIngresso5.Controls.Add(Me.nudInizioScalaIngresso5)
        Me.GroupBoxIngresso5.Controls.Add(Me.tbUnitaMisuraFi5)
        Me.GroupBoxIngresso5.Controls.Add(Me.nudFineScala5)
        Me.GroupBoxIngresso5.Controls.Add(Me.tbUnitaMisuraIn5)
        Me.GroupBoxIngresso5.Controls.Add(Me.Label209)
        Me.GroupBoxIngresso5.Controls.Add(Me.nudInizioScala5)
        Me.GroupBoxIngresso5.Controls.Add(Me.Label210)
        Me.GroupBoxIngresso5.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso5.Name = "GroupBoxIngresso5"
        Me.GroupBoxIngresso5.TabStop = False
        '
        'Label212
        '
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.ForeColor = System.Drawing.Color.White
        Me.Label212.Name = "Label212"
        '
        'ComboBox_Speed5
        '
        resources.ApplyResources(Me.ComboBox_Speed5, "ComboBox_Speed5")
        Me.ComboBox_Speed5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Speed5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Speed5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Speed5.FormattingEnabled = True
        Me.ComboBox_Speed5.Items.AddRange(New Object() {resources.GetString("ComboBox_Speed5.Items"), resources.GetString("ComboBox_Speed5.Items1"), resources.GetString("ComboBox_Speed5.Items2"), resources.GetString("ComboBox_Speed5.Items3")})
        Me.ComboBox_Speed5.Name = "ComboBox_Speed5"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Name = "Label156"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Name = "Label157"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Name = "Label158"
        '
        'nudFineScalaIngresso5
        '
        resources.ApplyResources(Me.nudFineScalaIngresso5, "nudFineScalaIngresso5")
        Me.nudFineScalaIngresso5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScalaIngresso5.ForeColor = System.Drawing.Color.Black
        Me.nudFineScalaIngresso5.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudFineScalaIngresso5.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudFineScalaIngresso5.Name = "nudFineScalaIngresso5"
        Me.nudFineScalaIngresso5.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        '
        'nudInizioScalaIngresso5
        '
        resources.ApplyResources(Me.nudInizioScalaIngresso5, "nudInizioScalaIngresso5")
        Me.nudInizioScalaIngresso5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScalaIngresso5.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScalaIngresso5.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInizioScalaIngresso5.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudInizioScalaIngresso5.Name = "nudInizioScalaIngresso5"
        Me.nudInizioScalaIngresso5.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'tbUnitaMisuraFi5
        '
        resources.ApplyResources(Me.tbUnitaMisuraFi5, "tbUnitaMisuraFi5")
        Me.tbUnitaMisuraFi5.Name = "tbUnitaMisuraFi5"
        Me.tbUnitaMisuraFi5.ReadOnly = True
        '
        'nudFineScala5
        '
        resources.ApplyResources(Me.nudFineScala5, "nudFineScala5")
        Me.nudFineScala5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala5.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala5.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudFineScala5.Name = "nudFineScala5"
        Me.nudFineScala5.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'tbUnitaMisuraIn5
        '
        resources.ApplyResources(Me.tbUnitaMisuraIn5, "tbUnitaMisuraIn5")
        Me.tbUnitaMisuraIn5.Name = "tbUnitaMisuraIn5"
        Me.tbUnitaMisuraIn5.ReadOnly = True
        '
        'Label209
        '
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.ForeColor = System.Drawing.Color.White
        Me.Label209.Name = "Label209"
        '
        'nudInizioScala5
        '
        resources.ApplyResources(Me.nudInizioScala5, "nudInizioScala5")
        Me.nudInizioScala5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala5.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala5.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala5.Name = "nudInizioScala5"
        Me.nudInizioScala5.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.ForeColor = System.Drawing.Color.White
        Me.Label210.Name = "Label210"
        '
        'ComboBoxIN5Type
        '
        resources.ApplyResources(Me.ComboBoxIN5Type, "ComboBoxIN5Type")
        Me.ComboBoxIN5Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxIN5Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIN5Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxIN5Type.FormattingEnabled = True
        Me.ComboBoxIN5Type.Items.AddRange(New Object() {resources.GetString("ComboBoxIN5Type.Items"), resources.GetString("ComboBoxIN5Type.Items1"), resources.GetString("ComboBoxIN5Type.Items2")})
        Me.ComboBoxIN5Type.Name = "ComboBoxIN5Type"
        '
        'Label211
        '
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.ForeColor = System.Drawing.Color.White
        Me.Label211.Name = "Label211"
        '
        'TabPage8
        '
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage8.Controls.Add(Me.Label161)
        Me.TabPage8.Controls.Add(Me.GroupBoxIngresso6)
        Me.TabPage8.Controls.Add(Me.ComboBoxIN6Type)
        Me.TabPage8.Controls.Add(Me.Label186)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.Color.White
        Me.Label161.Name = "Label161"
        '
        'GroupBoxIngresso6
        '
        resources.ApplyResources(Me.GroupBoxIngresso6, "GroupBoxIngresso6")
        Me.GroupBoxIngresso6.Controls.Add(Me.Label221)
        Me.GroupBoxIngresso6.Controls.Add(Me.ComboBox_Speed6)
        Me.GroupBoxIngresso6.Controls.Add(Me.Label171)
        Me.GroupBoxIngresso6.Controls.Add(Me.Label172)
        Me.GroupBoxIngresso6.Controls.Add(Me.Label174)
        Me.GroupBoxIngresso6.Controls.Add(Me.Label182)
        Me.GroupBoxIngresso6.Controls.Add(Me.nudFineScalaIngresso6)
        Me.GroupBoxIngresso6.Controls.Add(Me.nudInizioScalaIngresso6)
        Me.GroupBoxIngresso6.Controls.Add(Me.tbUnitaMisuraFi6)
        Me.GroupBoxIngresso6.Controls.Add(Me.nudFineScala6)
        Me.GroupBoxIngresso6.Controls.Add(Me.tbUnitaMisuraIn6)
        Me.GroupBoxIngresso6.Controls.Add(Me.Label184)
        Me.GroupBoxIngresso6.Controls.Add(Me.nudInizioScala6)
        Me.GroupBoxIngresso6.Controls.Add(Me.Label185)
        Me.GroupBoxIngresso6.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso6.Name = "GroupBoxIngresso6"
        Me.GroupBoxIngresso6.TabStop = False
        '
        'Label221
        '
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.ForeColor = System.Drawing.Color.White
        Me.Label221.Name = "Label221"
        '
        'ComboBox_Speed6
        '
        resources.ApplyResources(Me.ComboBox_Speed6, "ComboBox_Speed6")
        Me.ComboBox_Speed6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Speed6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Speed6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Speed6.FormattingEnabled = True
        Me.ComboBox_Speed6.Items.AddRange(New Object() {resources.GetString("ComboBox_Speed6.Items"), resources.GetString("ComboBox_Speed6.Items1"), resources.GetString("ComboBox_Speed6.Items2"), resources.GetString("ComboBox_Speed6.Items3")})
        Me.ComboBox_Speed6.Name = "ComboBox_Speed6"
        '
        'Label171
        '
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Name = "Label171"
        '
        'Label172
        '
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Name = "Label172"
        '
        'Label174
        '
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.ForeColor = System.Drawing.Color.White
        Me.Label174.Name = "Label174"
        '
        'Label182
        '
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.Name = "Label182"
        '
        'nudFineScalaIngresso6
        '
        resources.ApplyResources(Me.nudFineScalaIngresso6, "nudFineScalaIngresso6")
        Me.nudFineScalaIngresso6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScalaIngresso6.ForeColor = System.Drawing.Color.Black
        Me.nudFineScalaIngresso6.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudFineScalaIngresso6.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudFineScalaIngresso6.Name = "nudFineScalaIngresso6"
        Me.nudFineScalaIngresso6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudInizioScalaIngresso6
        '
        resources.ApplyResources(Me.nudInizioScalaIngresso6, "nudInizioScalaIngresso6")
        Me.nudInizioScalaIngresso6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScalaIngresso6.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScalaIngresso6.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInizioScalaIngresso6.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudInizioScalaIngresso6.Name = "nudInizioScalaIngresso6"
        Me.nudInizioScalaIngresso6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tbUnitaMisuraFi6
        '
        resources.ApplyResources(Me.tbUnitaMisuraFi6, "tbUnitaMisuraFi6")
        Me.tbUnitaMisuraFi6.Name = "tbUnitaMisuraFi6"
        Me.tbUnitaMisuraFi6.ReadOnly = True
        '
        'nudFineScala6
        '
        resources.ApplyResources(Me.nudFineScala6, "nudFineScala6")
        Me.nudFineScala6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala6.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala6.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudFineScala6.Name = "nudFineScala6"
        Me.nudFineScala6.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'tbUnitaMisuraIn6
        '
        resources.ApplyResources(Me.tbUnitaMisuraIn6, "tbUnitaMisuraIn6")
        Me.tbUnitaMisuraIn6.Name = "tbUnitaMisuraIn6"
        Me.tbUnitaMisuraIn6.ReadOnly = True
        '
        'Label184
        '
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.ForeColor = System.Drawing.Color.White
        Me.Label184.Name = "Label184"
        '
        'nudInizioScala6
        '
        resources.ApplyResources(Me.nudInizioScala6, "nudInizioScala6")
        Me.nudInizioScala6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala6.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala6.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala6.Name = "nudInizioScala6"
        Me.nudInizioScala6.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label185
        '
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.ForeColor = System.Drawing.Color.White
        Me.Label185.Name = "Label185"
        '
        'ComboBoxIN6Type
        '
        resources.ApplyResources(Me.ComboBoxIN6Type, "ComboBoxIN6Type")
        Me.ComboBoxIN6Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxIN6Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIN6Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxIN6Type.FormattingEnabled = True
        Me.ComboBoxIN6Type.Items.AddRange(New Object() {resources.GetString("ComboBoxIN6Type.Items"), resources.GetString("ComboBoxIN6Type.Items1"), resources.GetString("ComboBoxIN6Type.Items2")})
        Me.ComboBoxIN6Type.Name = "ComboBoxIN6Type"
        '
        'Label186
        '
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.ForeColor = System.Drawing.Color.White
        Me.Label186.Name = "Label186"
        '
        'TabPage9
        '
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage9.Controls.Add(Me.Label187)
        Me.TabPage9.Controls.Add(Me.GroupBoxIngresso7)
        Me.TabPage9.Controls.Add(Me.ComboBoxIN7Type)
        Me.TabPage9.Controls.Add(Me.Label197)
        Me.TabPage9.Controls.Add(Me.Label216)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label187
        '
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.ForeColor = System.Drawing.Color.White
        Me.Label187.Name = "Label187"
        '
        'GroupBoxIngresso7
        '
        resources.ApplyResources(Me.GroupBoxIngresso7, "GroupBoxIngresso7")
        Me.GroupBoxIngresso7.Controls.Add(Me.Label225)
        Me.GroupBoxIngresso7.Controls.Add(Me.Label226)
        Me.GroupBoxIngresso7.Controls.Add(Me.Label159)
        Me.GroupBoxIngresso7.Controls.Add(Me.Label76)
        Me.GroupBoxIngresso7.Controls.Add(Me.ComboBox_Speed7)
        Me.GroupBoxIngresso7.Controls.Add(Me.Label196)
        Me.GroupBoxIngresso7.Controls.Add(Me.nudFineScalaIngresso7)
        Me.GroupBoxIngresso7.Controls.Add(Me.Label213)
        Me.GroupBoxIngresso7.Controls.Add(Me.nudInizioScalaIngresso7)
        Me.GroupBoxIngresso7.Controls.Add(Me.tbUnitaMisuraFi7)
        Me.GroupBoxIngresso7.Controls.Add(Me.nudFineScala7)
        Me.GroupBoxIngresso7.Controls.Add(Me.tbUnitaMisuraIn7)
        Me.GroupBoxIngresso7.Controls.Add(Me.Label214)
        Me.GroupBoxIngresso7.Controls.Add(Me.nudInizioScala7)
        Me.GroupBoxIngresso7.Controls.Add(Me.Label215)
        Me.GroupBoxIngresso7.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso7.Name = "GroupBoxIngresso7"
        Me.GroupBoxIngresso7.TabStop = False
        '
        'Label225
        '
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.ForeColor = System.Drawing.Color.White
        Me.Label225.Name = "Label225"
        '
        'Label226
        '
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.ForeColor = System.Drawing.Color.White
        Me.Label226.Name = "Label226"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        '
        'ComboBox_Speed7
        '
        resources.ApplyResources(Me.ComboBox_Speed7, "ComboBox_Speed7")
        Me.ComboBox_Speed7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Speed7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Speed7.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Speed7.FormattingEnabled = True
        Me.ComboBox_Speed7.Items.AddRange(New Object() {resources.GetString("ComboBox_Speed7.Items"), resources.GetString("ComboBox_Speed7.Items1"), resources.GetString("ComboBox_Speed7.Items2"), resources.GetString("ComboBox_Speed7.Items3")})
        Me.ComboBox_Speed7.Name = "ComboBox_Speed7"
        '
        'Label196
        '
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.ForeColor = System.Drawing.Color.White
        Me.Label196.Name = "Label196"
        '
        'nudFineScalaIngresso7
        '
        resources.ApplyResources(Me.nudFineScalaIngresso7, "nudFineScalaIngresso7")
        Me.nudFineScalaIngresso7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScalaIngresso7.ForeColor = System.Drawing.Color.Black
        Me.nudFineScalaIngresso7.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudFineScalaIngresso7.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudFineScalaIngresso7.Name = "nudFineScalaIngresso7"
        Me.nudFineScalaIngresso7.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'Label213
        '
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.ForeColor = System.Drawing.Color.White
        Me.Label213.Name = "Label213"
        '
        'nudInizioScalaIngresso7
        '
        resources.ApplyResources(Me.nudInizioScalaIngresso7, "nudInizioScalaIngresso7")
        Me.nudInizioScalaIngresso7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScalaIngresso7.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScalaIngresso7.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.nudInizioScalaIngresso7.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.nudInizioScalaIngresso7.Name = "nudInizioScalaIngresso7"
        Me.nudInizioScalaIngresso7.Value = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        '
        'tbUnitaMisuraFi7
        '
        resources.ApplyResources(Me.tbUnitaMisuraFi7, "tbUnitaMisuraFi7")
        Me.tbUnitaMisuraFi7.Name = "tbUnitaMisuraFi7"
        Me.tbUnitaMisuraFi7.ReadOnly = True
        '
        'nudFineScala7
        '
        resources.ApplyResources(Me.nudFineScala7, "nudFineScala7")
        Me.nudFineScala7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudFineScala7.ForeColor = System.Drawing.Color.Black
        Me.nudFineScala7.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudFineScala7.Name = "nudFineScala7"
        Me.nudFineScala7.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'tbUnitaMisuraIn7
        '
        resources.ApplyResources(Me.tbUnitaMisuraIn7, "tbUnitaMisuraIn7")
        Me.tbUnitaMisuraIn7.Name = "tbUnitaMisuraIn7"
        Me.tbUnitaMisuraIn7.ReadOnly = True
        '
        'Label214
        '
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.ForeColor = System.Drawing.Color.White
        Me.Label214.Name = "Label214"
        '
        'nudInizioScala7
        '
        resources.ApplyResources(Me.nudInizioScala7, "nudInizioScala7")
        Me.nudInizioScala7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.nudInizioScala7.ForeColor = System.Drawing.Color.Black
        Me.nudInizioScala7.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.nudInizioScala7.Name = "nudInizioScala7"
        Me.nudInizioScala7.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label215
        '
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.ForeColor = System.Drawing.Color.White
        Me.Label215.Name = "Label215"
        '
        'ComboBoxIN7Type
        '
        resources.ApplyResources(Me.ComboBoxIN7Type, "ComboBoxIN7Type")
        Me.ComboBoxIN7Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxIN7Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIN7Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxIN7Type.FormattingEnabled = True
        Me.ComboBoxIN7Type.Items.AddRange(New Object() {resources.GetString("ComboBoxIN7Type.Items"), resources.GetString("ComboBoxIN7Type.Items1"), resources.GetString("ComboBoxIN7Type.Items2")})
        Me.ComboBoxIN7Type.Name = "ComboBoxIN7Type"
        '
        'Label197
        '
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.ForeColor = System.Drawing.Color.White
        Me.Label197.Name = "Label197"
        '
        'Label216
        '
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.ForeColor = System.Drawing.Color.White
        Me.Label216.Name = "Label216"
        '
        'TabPage10
        '
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage10.Controls.Add(Me.DratefenGroupBox3)
        Me.TabPage10.Controls.Add(Me.DratefenGroupBox4)
        Me.TabPage10.Controls.Add(Me.btn_sendClone)
        Me.TabPage10.Controls.Add(Me.Label169)
        Me.TabPage10.Controls.Add(Me.Label170)
        Me.TabPage10.Controls.Add(Me.Label173)
        Me.TabPage10.Controls.Add(Me.Label175)
        Me.TabPage10.Controls.Add(Me.Label176)
        Me.TabPage10.Controls.Add(Me.Label177)
        Me.TabPage10.Controls.Add(Me.Label178)
        Me.TabPage10.Controls.Add(Me.pBarMult)
        Me.TabPage10.Controls.Add(Me.Label179)
    End Sub

End Class
