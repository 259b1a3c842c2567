Partial Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents EmployeeInfoLabel As System.Windows.Forms.Label
    Friend WithEvents OptionButton As System.Windows.Forms.Button
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DocumentLabel As System.Windows.Forms.Label
    Friend WithEvents RowPanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents FirstValueBox As System.Windows.Forms.TextBox
    Friend WithEvents MinLabel As System.Windows.Forms.Label
    Friend WithEvents Interval1Value1Box As System.Windows.Forms.TextBox
    Friend WithEvents MaxLabel As System.Windows.Forms.Label
    Friend WithEvents MaxPanel As System.Windows.Forms.Panel
    Friend WithEvents RateLabel As System.Windows.Forms.Label
    Friend WithEvents Interval4Value7Box As System.Windows.Forms.TextBox
    Friend WithEvents RateCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents FourthValueBox As System.Windows.Forms.TextBox
    Friend WithEvents SuffixLabel As System.Windows.Forms.Label
    Friend WithEvents FifthValueBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PrefixLabel As System.Windows.Forms.Label
    Friend WithEvents FourthValueBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents FifthValueBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents SubtotalLabel As System.Windows.Forms.Label
    Friend WithEvents CommissionLabel As System.Windows.Forms.Label
    Friend WithEvents RangeLabel As System.Windows.Forms.Label
    Friend WithEvents LimitLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents EighthValueBox As System.Windows.Forms.TextBox
    Friend WithEvents ExtraLabel As System.Windows.Forms.Label
    Friend WithEvents Interval3Value6Box As System.Windows.Forms.TextBox
End Class
