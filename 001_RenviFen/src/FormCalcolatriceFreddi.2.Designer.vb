Partial Class FormCalcolatriceFreddi
    Inherits System.Windows.Forms.Form

    Friend WithEvents CbUm_Ta_IREQ As System.Windows.Forms.ComboBox
    Friend WithEvents CbUm_Tmr_IREQ As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Ta_IREQ As System.Windows.Forms.Label
    Friend WithEvents Lb_Tmr_IREQ As System.Windows.Forms.Label
    Friend WithEvents Lb_Rh_IREQ As System.Windows.Forms.Label
    Friend WithEvents Lb_Clo_IREQ As System.Windows.Forms.Label
    Friend WithEvents Lb_Met_IREQ As System.Windows.Forms.Label
    Friend WithEvents Tp_RT As System.Windows.Forms.TabPage
    Friend WithEvents Tp_twc As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel

    Friend WithEvents LbNeutral_IREQ_Dlim As System.Windows.Forms.Label
    Friend WithEvents LbMin_IREQ_Dlim As System.Windows.Forms.Label
    Friend WithEvents Tbar_Va_IREQ As System.Windows.Forms.TrackBar
    Friend WithEvents Tbar_Ta_IREQ As System.Windows.Forms.TrackBar
    Friend WithEvents Tbar_Tmr_IREQ As System.Windows.Forms.TrackBar
    Friend WithEvents Tbar_Rh_IREQ As System.Windows.Forms.TrackBar
    Friend WithEvents Tbar_Clo_IREQ As System.Windows.Forms.TrackBar
    Friend WithEvents Tbar_Met_IREQ As System.Windows.Forms.TrackBar
    Friend WithEvents LbTitle_RT As System.Windows.Forms.Label
    Friend WithEvents LbMin_Va_RT As System.Windows.Forms.Label
    Friend WithEvents LbMin_Tmr_RT As System.Windows.Forms.Label
    Friend WithEvents LbMin_Ta_RT As System.Windows.Forms.Label
    Friend WithEvents LbMax_Va_RT As System.Windows.Forms.Label
    Friend WithEvents LbMax_Tmr_RT As System.Windows.Forms.Label
    Friend WithEvents LbMax_Ta_RT As System.Windows.Forms.Label
    Friend WithEvents Tb_Va_RT As System.Windows.Forms.TextBox
    Friend WithEvents Tbar_Va_RT As System.Windows.Forms.TrackBar
    Friend WithEvents Tb_Tmr_RT As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Ta_RT As System.Windows.Forms.TextBox
    Friend WithEvents Tbar_Ta_RT As System.Windows.Forms.TrackBar
    Friend WithEvents Tbar_Tmr_RT As System.Windows.Forms.TrackBar
    Friend WithEvents Tb_Rh_RT As System.Windows.Forms.TextBox
    Friend WithEvents LbUm_Rh_RT As System.Windows.Forms.Label
    Friend WithEvents LbMax_Rh_RT As System.Windows.Forms.Label
    Friend WithEvents LbMin_Rh_RT As System.Windows.Forms.Label
    Friend WithEvents CbUm_Va_RT As System.Windows.Forms.ComboBox
    Friend WithEvents Lb_Va_RT As System.Windows.Forms.Label
    Friend WithEvents Tbar_Rh_RT As System.Windows.Forms.TrackBar
    Friend WithEvents Tb_Met_RT As System.Windows.Forms.TextBox
    Friend WithEvents Tb_Clo_RT As System.Windows.Forms.TextBox
    Friend WithEvents LbMax_Met_RT As System.Windows.Forms.Label
    Friend WithEvents LbMin_Met_RT As System.Windows.Forms.Label
    Friend WithEvents LbMax_Clo_RT As System.Windows.Forms.Label
    Friend WithEvents LbMin_Clo_RT As System.Windows.Forms.Label
    Friend WithEvents Tbar_Clo_RT As System.Windows.Forms.TrackBar
    Friend WithEvents CbUm_Clo_RT As System.Windows.Forms.ComboBox
    Friend WithEvents CbUm_Met_RT As System.Windows.Forms.ComboBox
    Friend WithEvents Tbar_Met_RT As System.Windows.Forms.TrackBar
    Friend WithEvents CbUm_Ta_RT As System.Windows.Forms.ComboBox
End Class
