Partial Class frmConfXPorcentaje
    Inherits System.Windows.Forms.Form

    Friend WithEvents PanelFilters As System.Windows.Forms.Panel
    Friend WithEvents PanelSummary As System.Windows.Forms.Panel
    Friend WithEvents ListCommissions As System.Windows.Forms.ListBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents PanelRates As System.Windows.Forms.Panel
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents PictureLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents PanelBody As System.Windows.Forms.Panel
    Friend WithEvents TouchPanel As PanelTactil.PanelTactil
    Friend WithEvents LabelAmount As System.Windows.Forms.Label
    Friend WithEvents PanelPercentage As System.Windows.Forms.Panel
    Friend WithEvents LabelPercentage As System.Windows.Forms.Label
    Friend WithEvents LabelCategory As System.Windows.Forms.Label
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents LabelCaption As System.Windows.Forms.Label
    Friend WithEvents LabelHint As System.Windows.Forms.Label
    Friend WithEvents ButtonConfirm As System.Windows.Forms.Button
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents GridRates As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents ButtonPrevious As System.Windows.Forms.Button
    Friend WithEvents ButtonReset As System.Windows.Forms.Button
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents PanelButtons As System.Windows.Forms.Panel
    Friend WithEvents TextPercentage As System.Windows.Forms.TextBox
    Friend WithEvents LabelRange As System.Windows.Forms.Label
    Friend WithEvents LabelMinimum As System.Windows.Forms.Label
    Friend WithEvents LabelMaximum As System.Windows.Forms.Label
    Friend WithEvents TextRate As System.Windows.Forms.TextBox
    Friend WithEvents LabelUnit As System.Windows.Forms.Label
    Friend WithEvents LabelNote As System.Windows.Forms.Label
    Friend WithEvents PanelInput As System.Windows.Forms.Panel
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents LabelTotal As System.Windows.Forms.Label
    Friend WithEvents ButtonRefresh As System.Windows.Forms.Button
    Friend WithEvents PanelLegend As System.Windows.Forms.Panel
    Friend WithEvents TextCommission As System.Windows.Forms.TextBox
    Friend WithEvents ButtonExport As System.Windows.Forms.Button

End Class
