Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class Language
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        Friend Sub New()
            MyBase.New()
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Fitness.Language", GetType(Language).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijHistorine_btnAnullo_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijHistorine_btnAnullo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijHistorine_btnPo_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijHistorine_btnPo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijHistorine_lbl1_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijHistorine_lbl1_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijHistorine_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijHistorine_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijKlient_btnAnullo_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijKlient_btnAnullo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijKlient_btnPo_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijKlient_btnPo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijKlient_lbl1_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijKlient_lbl1_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dbox_FshijKlient_text() As String
            Get
                Return ResourceManager.GetString("dbox_FshijKlient_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dboxImport_btnAnullo_text() As String
            Get
                Return ResourceManager.GetString("dboxImport_btnAnullo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dboxImport_btnPO_text() As String
            Get
                Return ResourceManager.GetString("dboxImport_btnPO_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dboxImport_lbl1_text() As String
            Get
                Return ResourceManager.GetString("dboxImport_lbl1_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dboxImport_lbl2_text() As String
            Get
                Return ResourceManager.GetString("dboxImport_lbl2_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dboxImport_lblKujdes_text() As String
            Get
                Return ResourceManager.GetString("dboxImport_lblKujdes_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property dboxImport_text() As String
            Get
                Return ResourceManager.GetString("dboxImport_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshij_btnAfishojiTeGjithe_text() As String
            Get
                Return ResourceManager.GetString("frmFshij_btnAfishojiTeGjithe_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshij_btnKerko_text() As String
            Get
                Return ResourceManager.GetString("frmFshij_btnKerko_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshij_lblEmerOseMbiemer_text() As String
            Get
                Return ResourceManager.GetString("frmFshij_lblEmerOseMbiemer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshij_lblFshijKlient_text() As String
            Get
                Return ResourceManager.GetString("frmFshij_lblFshijKlient_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshij_lblShenim_text() As String
            Get
                Return ResourceManager.GetString("frmFshij_lblShenim_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshij_text() As String
            Get
                Return ResourceManager.GetString("frmFshij_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_btnAnullo_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_btnAnullo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_btnFshijKlient_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_btnFshijKlient_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_btnMbyll_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_btnMbyll_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_gboxTeDhenat_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_gboxTeDhenat_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_lblDitaMuajiViti_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_lblDitaMuajiViti_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_lblDtRegjistrimit_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_lblDtRegjistrimit_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_lblEmer_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_lblEmer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_lblMbiemer_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_lblMbiemer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_lblPaguarDeriMeDt_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_lblPaguarDeriMeDt_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_lblProfiliIKlientit_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_lblProfiliIKlientit_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFshijProfil_text() As String
            Get
                Return ResourceManager.GetString("frmFshijProfil_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmHistoria_btnFshijHistorine_text() As String
            Get
                Return ResourceManager.GetString("frmHistoria_btnFshijHistorine_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmHistoria_lblHistoria_text() As String
            Get
                Return ResourceManager.GetString("frmHistoria_lblHistoria_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmHistoria_lblShenim_text() As String
            Get
                Return ResourceManager.GetString("frmHistoria_lblShenim_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmHistoria_text() As String
            Get
                Return ResourceManager.GetString("frmHistoria_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmInfo_gbAutor_text() As String
            Get
                Return ResourceManager.GetString("frmInfo_gbAutor_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmInfo_lbl1_text() As String
            Get
                Return ResourceManager.GetString("frmInfo_lbl1_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmInfo_lbl2_text() As String
            Get
                Return ResourceManager.GetString("frmInfo_lbl2_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmInfo_lbl5_text() As String
            Get
                Return ResourceManager.GetString("frmInfo_lbl5_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmInfo_lbl6_text() As String
            Get
                Return ResourceManager.GetString("frmInfo_lbl6_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmMbarimAbonimi_text() As String
            Get
                Return ResourceManager.GetString("frmMbarimAbonimi_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmModifiko_btnAfishojiTeGjithe_text() As String
            Get
                Return ResourceManager.GetString("frmModifiko_btnAfishojiTeGjithe_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmModifiko_btnKerko_text() As String
            Get
                Return ResourceManager.GetString("frmModifiko_btnKerko_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmModifiko_lblEmerOseMbiemer_text() As String
            Get
                Return ResourceManager.GetString("frmModifiko_lblEmerOseMbiemer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmModifiko_lblModifikoKlient_text() As String
            Get
                Return ResourceManager.GetString("frmModifiko_lblModifikoKlient_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmModifiko_lblShenim_text() As String
            Get
                Return ResourceManager.GetString("frmModifiko_lblShenim_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmModifiko_text() As String
            Get
                Return ResourceManager.GetString("frmModifiko_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNdryshoLogon_btnNdryshoEmrin_text() As String
            Get
                Return ResourceManager.GetString("frmNdryshoLogon_btnNdryshoEmrin_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNdryshoLogon_btnNdryshoFoton_text() As String
            Get
                Return ResourceManager.GetString("frmNdryshoLogon_btnNdryshoFoton_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNdryshoLogon_btnRuaj_text() As String
            Get
                Return ResourceManager.GetString("frmNdryshoLogon_btnRuaj_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNdryshoLogon_gboxNdryshoLogon_text() As String
            Get
                Return ResourceManager.GetString("frmNdryshoLogon_gboxNdryshoLogon_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNdryshoLogon_lblURuajtMeSukses_text() As String
            Get
                Return ResourceManager.GetString("frmNdryshoLogon_lblURuajtMeSukses_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNdryshoLogon_text() As String
            Get
                Return ResourceManager.GetString("frmNdryshoLogon_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmPrinto_btnPrinto_text() As String
            Get
                Return ResourceManager.GetString("frmPrinto_btnPrinto_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmPrinto_btnShiko_text() As String
            Get
                Return ResourceManager.GetString("frmPrinto_btnShiko_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmPrinto_text() As String
            Get
                Return ResourceManager.GetString("frmPrinto_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_btnFotografo_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_btnFotografo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_btnRuajNdryshimet_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_btnRuajNdryshimet_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_gboxPagesaERe_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_gboxPagesaERe_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_gboxTeDhenat_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_gboxTeDhenat_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lbldhe_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lbldhe_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblDitaMuajiViti_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblDitaMuajiViti_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblDite_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblDite_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblDtRegjistrimit_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblDtRegjistrimit_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblEmer_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblEmer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblJoKamer_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblJoKamer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblMbiemer_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblMbiemer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblMuaj_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblMuaj_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblNgaPagesaEFundit_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblNgaPagesaEFundit_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblPaguarDeriMeDt_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblPaguarDeriMeDt_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblProfiliIKlientit_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblProfiliIKlientit_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_lblZgjidhKameren_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_lblZgjidhKameren_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProfili_text() As String
            Get
                Return ResourceManager.GetString("frmProfili_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_btnFotografo_text() As String
            Get
                Return ResourceManager.GetString("frmShto_btnFotografo_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_btnShtoKlient_text() As String
            Get
                Return ResourceManager.GetString("frmShto_btnShtoKlient_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_gboxTeDhenat_text() As String
            Get
                Return ResourceManager.GetString("frmShto_gboxTeDhenat_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lbldhe_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lbldhe_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblDite_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblDite_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblDtRegjistrimit_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblDtRegjistrimit_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblEmer_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblEmer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblJoKamer_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblJoKamer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblKlientIRi_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblKlientIRi_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblMbiemer_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblMbiemer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblMuaj_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblMuaj_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblPaguajPer_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblPaguajPer_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_lblZgjidhKameren_text() As String
            Get
                Return ResourceManager.GetString("frmShto_lblZgjidhKameren_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmShto_text() As String
            Get
                Return ResourceManager.GetString("frmShto_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_btnActivate_text() As String
            Get
                Return ResourceManager.GetString("License_btnActivate_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_btnBuyNow_text() As String
            Get
                Return ResourceManager.GetString("License_btnBuyNow_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_Gb1_text() As String
            Get
                Return ResourceManager.GetString("License_Gb1_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_Gb2_text() As String
            Get
                Return ResourceManager.GetString("License_Gb2_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_lblHapat_text() As String
            Get
                Return ResourceManager.GetString("License_lblHapat_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_lblInterneti_text() As String
            Get
                Return ResourceManager.GetString("License_lblInterneti_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_lblKodi_text() As String
            Get
                Return ResourceManager.GetString("License_lblKodi_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_lblLicenseError_text() As String
            Get
                Return ResourceManager.GetString("License_lblLicenseError_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_lblLinkGjenero_text() As String
            Get
                Return ResourceManager.GetString("License_lblLinkGjenero_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property License_text() As String
            Get
                Return ResourceManager.GetString("License_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_AnglishtToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_AnglishtToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_EksportoTeDhenatToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_EksportoTeDhenatToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_FaqjaKryesoreToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_FaqjaKryesoreToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_FshijToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_FshijToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_GjuhaToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_GjuhaToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_HistoriaToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_HistoriaToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_ImportoTeDhenatToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_ImportoTeDhenatToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_Info2ToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_Info2ToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_InfoToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_InfoToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_KlientToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_KlientToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_LicensimiToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_LicensimiToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_MbyllToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_MbyllToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_MenuToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_MenuToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_ModifikoToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_ModifikoToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_NdryshoLogonToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_NdryshoLogonToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_OpsioneToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_OpsioneToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_PrintoToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_PrintoToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_ShqipToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_ShqipToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_ShtoToolStripMenuItem_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_ShtoToolStripMenuItem_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property MainWindow_text() As String
            Get
                Return ResourceManager.GetString("MainWindow_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_blejLicense_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_blejLicense_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_dateLicense_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_dateLicense_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_fotojaNukMundTeNgarkohet() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_fotojaNukMundTeNgarkohet", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_futKod_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_futKod_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_import_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_import_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_importError_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_importError_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_klientiUFshi() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_klientiUFshi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_klientiUShtua() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_klientiUShtua", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_kujdes() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_kujdes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_LicensaVleshme_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_LicensaVleshme_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_ndryshimetURuajten() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_ndryshimetURuajten", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_plotesoTeDhenat_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_plotesoTeDhenat_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleLanguage_skadimProve_text() As String
            Get
                Return ResourceManager.GetString("ModuleLanguage_skadimProve_text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ModuleMsgBox_klientetJaneTeAbonuar_text() As String
            Get
                Return ResourceManager.GetString("ModuleMsgBox_klientetJaneTeAbonuar_text", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
