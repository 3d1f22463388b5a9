''' <summary>
''' Copies localized strings from the My.Resources.Language resource class onto the captions of the
''' listed forms, menu items, labels, group boxes and buttons, and into the shared message fields of
''' ModuleMsgBox. Each resource property is resolved by the generated resource manager against
''' My.Resources.Language.Culture or, when that is unset, the thread's current UI culture, so the
''' culture must be chosen before Language is called. Forms are reached through their Visual Basic
''' default instances, so touching one here creates it if it does not yet exist. Nothing updates by
''' itself afterwards: a culture change or a recreated default instance needs another call.
''' </summary>
Module ModuleLanguage
    ''' <summary>
    ''' Runs straight through with no branching, and each assignment is independent of the others,
    ''' so the order of the regions only matters for readability; any message read from ModuleMsgBox
    ''' before this runs is still its built-in default.
    ''' </summary>
    Sub Language()
#Region "MainWindow- Form"

        ' Assigning Text replaces the designer caption outright; if MainWindow's default instance
        ' is disposed and recreated, the new instance shows designer text again until this method
        ' is called again.
        MainWindow.Text = My.Resources.Language.MainWindow_text

        MainWindow.ShtoToolStripMenuItem.Text = My.Resources.Language.MainWindow_ShtoToolStripMenuItem_text

        MainWindow.PrintoToolStripMenuItem.Text = My.Resources.Language.MainWindow_PrintoToolStripMenuItem_text

        MainWindow.OpsioneToolStripMenuItem.Text = My.Resources.Language.MainWindow_OpsioneToolStripMenuItem_text

        MainWindow.NdryshoLogonToolStripMenuItem.Text = My.Resources.Language.MainWindow_NdryshoLogonToolStripMenuItem_text

        ' The control name and the resource key differ here (Shikotegjithe item, Modifiko key), so
        ' renaming either side needs this pairing checked by hand rather than found by a name
        ' search.
        MainWindow.ShikotegjitheToolStripMenuItem.Text = My.Resources.Language.MainWindow_ModifikoToolStripMenuItem_text

        MainWindow.MenuToolStripMenuItem.Text = My.Resources.Language.MainWindow_MenuToolStripMenuItem_text

        MainWindow.MbyllToolStripMenuItem.Text = My.Resources.Language.MainWindow_MbyllToolStripMenuItem_text

        MainWindow.KlientToolStripMenuItem.Text = My.Resources.Language.MainWindow_KlientToolStripMenuItem_text

        MainWindow.InfoToolStripMenuItem.Text = My.Resources.Language.MainWindow_InfoToolStripMenuItem_text

        MainWindow.Info2ToolStripMenuItem.Text = My.Resources.Language.MainWindow_Info2ToolStripMenuItem_text

        ' Another pairing whose names differ: the ImportoTeDhenatSi item reads the ImportoTeDhenat
        ' key.
        MainWindow.ImportoTeDhenatSiToolStripMenuItem.Text = My.Resources.Language.MainWindow_ImportoTeDhenatToolStripMenuItem_text

        MainWindow.HistoriaToolStripMenuItem.Text = My.Resources.Language.MainWindow_HistoriaToolStripMenuItem_text

        MainWindow.FshijToolStripMenuItem.Text = My.Resources.Language.MainWindow_FshijToolStripMenuItem_text

        MainWindow.FaqjaKryesoreToolStripMenuItem.Text = My.Resources.Language.MainWindow_FaqjaKryesoreToolStripMenuItem_text

        MainWindow.EksportoTeDhenatToolStripMenuItem.Text = My.Resources.Language.MainWindow_EksportoTeDhenatToolStripMenuItem_text

#End Region

#Region "frmShto-Form"

        ' Reading frmShto's default instance constructs the form if it is not already alive, so
        ' this call also runs that form's designer initialization.
        frmShto.Text = My.Resources.Language.frmShto_text

        frmShto.lblZgjidhKameren.Text = My.Resources.Language.frmShto_lblZgjidhKameren_text

        frmShto.lblPaguajPer.Text = My.Resources.Language.frmShto_lblPaguajPer_text

        frmShto.lblMuaj.Text = My.Resources.Language.frmShto_lblMuaj_text

        frmShto.lblMbiemer.Text = My.Resources.Language.frmShto_lblMbiemer_text

        frmShto.lblKlientIRi.Text = My.Resources.Language.frmShto_lblKlientIRi_text

        frmShto.lblJoKamer.Text = My.Resources.Language.frmShto_lblJoKamer_text

        frmShto.lblEmer.Text = My.Resources.Language.frmShto_lblEmer_text

        frmShto.lblDtRegjistrimit.Text = My.Resources.Language.frmShto_lblDtRegjistrimit_text

        frmShto.lblDite.Text = My.Resources.Language.frmShto_lblDite_text

        frmShto.lbldhe.Text = My.Resources.Language.frmShto_lbldhe_text

        frmShto.gboxTeDhenat.Text = My.Resources.Language.frmShto_gboxTeDhenat_text

        frmShto.btnShtoKlient.Text = My.Resources.Language.frmShto_btnShtoKlient_text

        frmShto.btnFotografo.Text = My.Resources.Language.frmShto_btnFotografo_text

#End Region

#Region "frmProfili-Form"

        ' frmProfili reuses several control names from frmShto (lblEmer, lblMuaj, gboxTeDhenat and
        ' others) but reads its own frmProfili_ keys, so the two forms can carry different wording
        ' for the same-named controls.
        frmProfili.Text = My.Resources.Language.frmProfili_text

        frmProfili.lblZgjidhKameren.Text = My.Resources.Language.frmProfili_lblZgjidhKameren_text

        frmProfili.lblProfiliIKlientit.Text = My.Resources.Language.frmProfili_lblProfiliIKlientit_text

        frmProfili.lblPaguarDeriMeDt.Text = My.Resources.Language.frmProfili_lblPaguarDeriMeDt_text

        frmProfili.lblNgaPagesaEFundit.Text = My.Resources.Language.frmProfili_lblNgaPagesaEFundit_text

        frmProfili.lblMuaj.Text = My.Resources.Language.frmProfili_lblMuaj_text

        frmProfili.lblMbiemer.Text = My.Resources.Language.frmProfili_lblMbiemer_text

        frmProfili.lblJoKamer.Text = My.Resources.Language.frmProfili_lblJoKamer_text

        frmProfili.lblEmer.Text = My.Resources.Language.frmProfili_lblEmer_text

        frmProfili.lblDtRegjistrimit.Text = My.Resources.Language.frmProfili_lblDtRegjistrimit_text

        frmProfili.lblDite.Text = My.Resources.Language.frmProfili_lblDite_text

        frmProfili.lblDitaMuajiViti.Text = My.Resources.Language.frmProfili_lblDitaMuajiViti_text

        frmProfili.lbldhe.Text = My.Resources.Language.frmProfili_lbldhe_text

        frmProfili.gboxTeDhenat.Text = My.Resources.Language.frmProfili_gboxTeDhenat_text

        frmProfili.gboxPagesaERe.Text = My.Resources.Language.frmProfili_gboxPagesaERe_text

        frmProfili.btnRuajNdryshimet.Text = My.Resources.Language.frmProfili_btnRuajNdryshimet_text

        frmProfili.btnFotografo.Text = My.Resources.Language.frmProfili_btnFotografo_text

#End Region

#Region "frmPrinto-form"

        ' Only the title and these two buttons of frmPrinto are set by this method; other captions
        ' on that form are not touched here.
        frmPrinto.Text = My.Resources.Language.frmPrinto_text

        frmPrinto.btnShiko.Text = My.Resources.Language.frmPrinto_btnShiko_text

        frmPrinto.btnPrinto.Text = My.Resources.Language.frmPrinto_btnPrinto_text

#End Region

#Region "frmNrysho Logon-Form"

        ' The form is spelled frmNryshoLogon while its keys use the frmNdryshoLogon_ prefix; both
        ' spellings must be kept when renaming either.
        frmNryshoLogon.Text = My.Resources.Language.frmNdryshoLogon_text

        frmNryshoLogon.lblURuajtMeSukses.Text = My.Resources.Language.frmNdryshoLogon_lblURuajtMeSukses_text

        frmNryshoLogon.gboxNdryshoLogon.Text = My.Resources.Language.frmNdryshoLogon_gboxNdryshoLogon_text

        frmNryshoLogon.btnRuaj.Text = My.Resources.Language.frmNdryshoLogon_btnRuaj_text

        ' Same spelling split: control btnNryshoFoton, key btnNdryshoFoton.
        frmNryshoLogon.btnNryshoFoton.Text = My.Resources.Language.frmNdryshoLogon_btnNdryshoFoton_text

        frmNryshoLogon.btnNdryshoEmrin.Text = My.Resources.Language.frmNdryshoLogon_btnNdryshoEmrin_text

#End Region

#Region "FrmModifiko-Form"

        frmModifiko.Text = My.Resources.Language.frmModifiko_text

        frmModifiko.lblShenim.Text = My.Resources.Language.frmModifiko_lblShenim_text

        frmModifiko.lblModifikoKlient.Text = My.Resources.Language.frmModifiko_lblModifikoKlient_text

        frmModifiko.lblEmerOseMbiemer.Text = My.Resources.Language.frmModifiko_lblEmerOseMbiemer_text

        frmModifiko.btnKerko.Text = My.Resources.Language.frmModifiko_btnKerko_text

        frmModifiko.btnAfishojiTeGjithe.Text = My.Resources.Language.frmModifiko_btnAfishojiTeGjithe_text


#End Region

#Region "frmMbarimAbonimi- Form"

        ' Only the title of frmMbarimAbonimi is localized here.
        frmMbarimAbonimi.Text = My.Resources.Language.frmMbarimAbonimi_text

#End Region

#Region "frmHistoria-Form"

        frmHistoria.Text = My.Resources.Language.frmHistoria_text

        ' Control lblsShenim reads the frmHistoria_lblShenim key; the extra letter exists only on
        ' the control side.
        frmHistoria.lblsShenim.Text = My.Resources.Language.frmHistoria_lblShenim_text

        frmHistoria.lblHistoria.Text = My.Resources.Language.frmHistoria_lblHistoria_text

        frmHistoria.btnFshijHistorine.Text = My.Resources.Language.frmHistoria_btnFshijHistorine_text

#End Region

#Region "FrmFshijProfil-Form"

        frmFshijProfil.Text = My.Resources.Language.frmFshijProfil_text

        frmFshijProfil.lblProfiliIKlientit.Text = My.Resources.Language.frmFshijProfil_lblProfiliIKlientit_text

        frmFshijProfil.lblPaguarDeriMeDt.Text = My.Resources.Language.frmFshijProfil_lblPaguarDeriMeDt_text

        frmFshijProfil.lblMbiemer.Text = My.Resources.Language.frmFshijProfil_lblMbiemer_text

        frmFshijProfil.lblEmer.Text = My.Resources.Language.frmFshijProfil_lblEmer_text

        frmFshijProfil.lblDtRegjistrimit.Text = My.Resources.Language.frmFshijProfil_lblDtRegjistrimit_text

        frmFshijProfil.lblDitaMuajiViti.Text = My.Resources.Language.frmFshijProfil_lblDitaMuajiViti_text

        frmFshijProfil.gboxTeDhenat.Text = My.Resources.Language.frmFshijProfil_gboxTeDhenat_text

        frmFshijProfil.btnMbyll.Text = My.Resources.Language.frmFshijProfil_btnMbyll_text

        frmFshijProfil.btnFshijKlient.Text = My.Resources.Language.frmFshijProfil_btnFshijKlient_text

#End Region

#Region "FrmFshij-Form"
        ' frmFshij has the same set of controls as frmModifiko but reads separate frmFshij_ keys,
        ' so the two search forms can be worded independently.
        frmFshij.Text = My.Resources.Language.frmFshij_text

        frmFshij.lblShenim.Text = My.Resources.Language.frmFshij_lblShenim_text

        frmFshij.lblFshijKlient.Text = My.Resources.Language.frmFshij_lblFshijKlient_text

        frmFshij.lblEmerOseMbiemer.Text = My.Resources.Language.frmFshij_lblEmerOseMbiemer_text

        frmFshij.btnKerko.Text = My.Resources.Language.frmFshij_btnKerko_text

        frmFshij.btnAfishojiTeGjithe.Text = My.Resources.Language.frmFshij_btnAfishojiTeGjithe_text

#End Region

#Region "dboxImport-Form"

        dboxImport.Text = My.Resources.Language.dboxImport_text

        dboxImport.lblKujdes.Text = My.Resources.Language.dboxImport_lblKujdes_text

        dboxImport.lbl2.Text = My.Resources.Language.dboxImport_lbl2_text

        dboxImport.lbl1.Text = My.Resources.Language.dboxImport_lbl1_text

        dboxImport.btnPO.Text = My.Resources.Language.dboxImport_btnPO_text

        dboxImport.btnAnullo.Text = My.Resources.Language.dboxImport_btnAnullo_text

#End Region

#Region "dboxFshijKlient-Form"

        ' The dialog is named dboxFshijKlient, but its keys use a dbox_FshijKlient_ prefix with an
        ' underscore; dboxFshijHistorine below follows the same pattern.
        dboxFshijKlient.Text = My.Resources.Language.dbox_FshijKlient_text

        dboxFshijKlient.lbl1.Text = My.Resources.Language.dbox_FshijKlient_lbl1_text

        dboxFshijKlient.btnPo.Text = My.Resources.Language.dbox_FshijKlient_btnPo_text

        dboxFshijKlient.btnAnullo.Text = My.Resources.Language.dbox_FshijKlient_btnAnullo_text

#End Region

#Region "dboxFshijHistorine-Form"

        dboxFshijHistorine.Text = My.Resources.Language.dbox_FshijHistorine_text

        dboxFshijHistorine.lbl1.Text = My.Resources.Language.dbox_FshijHistorine_lbl1_text

        dboxFshijHistorine.btnPo.Text = My.Resources.Language.dbox_FshijHistorine_btnPo_text

        dboxFshijHistorine.btnAnullo.Text = My.Resources.Language.dbox_FshijHistorine_btnAnullo_text

#End Region

#Region "LANGUAGE"
        ' The language menu and its two items are localized too, so their own captions follow
        ' whichever culture is active when this runs.
        MainWindow.GjuhaToolStripMenuItem.Text = My.Resources.Language.MainWindow_GjuhaToolStripMenuItem_text

        MainWindow.AnglishtToolStripMenuItem.Text = My.Resources.Language.MainWindow_AnglishtToolStripMenuItem_text

        MainWindow.ShqipToolStripMenuItem.Text = My.Resources.Language.MainWindow_ShqipToolStripMenuItem_text
#End Region

        'SETUP LANGUAGE
        frmFshijProfil.btnAnullo.Text = My.Resources.Language.frmFshijProfil_btnAnullo_text

        ' From here the strings go into ModuleMsgBox's public fields instead of controls,
        ' overwriting the defaults declared there; any code that copied a field's value before
        ' this call keeps the old string, since the field now points to a new one.
        ModuleMsgBox.import = My.Resources.Language.ModuleLanguage_import_text

        ModuleMsgBox.importError = My.Resources.Language.ModuleLanguage_importError_text

        ModuleMsgBox.plotesoTeDhenat = My.Resources.Language.ModuleLanguage_plotesoTeDhenat_text

        ModuleMsgBox.kujdes = My.Resources.Language.ModuleLanguage_kujdes

        ModuleMsgBox.klientiUShtua = My.Resources.Language.ModuleLanguage_klientiUShtua

        ModuleMsgBox.ndryshimetURuajten = My.Resources.Language.ModuleLanguage_ndryshimetURuajten

        ModuleMsgBox.klientiUFshi = My.Resources.Language.ModuleLanguage_klientiUFshi

        ModuleMsgBox.fotojaNukMundTeNgarkohet = My.Resources.Language.ModuleLanguage_fotojaNukMundTeNgarkohet

        ' frmInfo's group box and labels are set like any other form, through its default
        ' instance.
        frmInfo.gbAutor.Text = My.Resources.Language.frmInfo_gbAutor_text

        frmInfo.lbl1.Text = My.Resources.Language.frmInfo_lbl1_text

        frmInfo.lbl2.Text = My.Resources.Language.frmInfo_lbl2_text

        frmInfo.lbl5.Text = My.Resources.Language.frmInfo_lbl5_text

        frmInfo.lbl6.Text = My.Resources.Language.frmInfo_lbl6_text


        ' License gets the same treatment as the forms above: title, two group boxes, labels and
        ' buttons.
        License.Text = My.Resources.Language.License_text

        License.Gb1.Text = My.Resources.Language.License_Gb1_text

        License.lblLicenseError.Text = My.Resources.Language.License_lblLicenseError_text

        License.lblHapat.Text = My.Resources.Language.License_lblHapat_text

        License.btnBuyNow.Text = My.Resources.Language.License_btnBuyNow_text

        License.lblInterneti.Text = My.Resources.Language.License_lblInterneti_text

        License.lblLinkGjenero.Text = My.Resources.Language.License_lblLinkGjenero_text

        License.Gb2.Text = My.Resources.Language.License_Gb2_text

        License.lblKodi.Text = My.Resources.Language.License_lblKodi_text

        License.btnActivate.Text = My.Resources.Language.License_btnActivate_text

        ' The license-related messages are stored as plain text only; nothing in this method
        ' decides when they are shown.
        ModuleMsgBox.blejLicense = My.Resources.Language.ModuleLanguage_blejLicense_text

        ModuleMsgBox.skadimProve = My.Resources.Language.ModuleLanguage_skadimProve_text

        ModuleMsgBox.dateLicense = My.Resources.Language.ModuleLanguage_dateLicense_text

        ModuleMsgBox.LicensaVleshme = My.Resources.Language.ModuleLanguage_LicensaVleshme_text

        ' futKod has no declared type in ModuleMsgBox, so this resource string is stored in an
        ' Object field.
        ModuleMsgBox.futKod = My.Resources.Language.ModuleLanguage_futKod_text

        ' This key uses a ModuleMsgBox_ prefix, unlike the ModuleLanguage_ keys used for the other
        ' message fields.
        ModuleMsgBox.klientetJaneTeAbonuar = My.Resources.Language.ModuleMsgBox_klientetJaneTeAbonuar_text
    End Sub
End Module
