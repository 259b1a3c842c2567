Partial Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    Friend WithEvents Interval3Percent4Label As Label
    Friend WithEvents Interval3Percent3Box As TextBox
    Friend WithEvents Interval3Percent3Label As Label
    Friend WithEvents Interval3Percent2Box As TextBox
    Friend WithEvents Interval3Percent2Label As Label
    Friend WithEvents Interval3Percent1Box As TextBox
    Friend WithEvents Interval3Percent1Label As Label
    Friend WithEvents Interval3ToLabel As Label
    Friend WithEvents Interval3LimitBox As TextBox
    Friend WithEvents FromLabel As Label
    Friend WithEvents Interval3Percent5SignLabel As Label
    Friend WithEvents Interval3Percent4SignLabel As Label
    Friend WithEvents Interval3Percent3SignLabel As Label
    Friend WithEvents Interval3Percent2SignLabel As Label
    Friend WithEvents Interval3Percent1SignLabel As Label
    Friend WithEvents PanelMain As Panel
    Friend WithEvents Interval2Percent5Box As TextBox
    Friend WithEvents Interval2Percent5Label As Label
    Friend WithEvents Interval2Percent4Box As TextBox
    Friend WithEvents Interval2Percent4Label As Label
    Friend WithEvents Interval2Percent3Box As TextBox
    Friend WithEvents Interval2Percent3Label As Label
    Friend WithEvents Interval2Percent2Box As TextBox
    Friend WithEvents Interval2Percent2Label As Label
    Friend WithEvents Interval2Percent1Box As TextBox
    Friend WithEvents Interval2Percent1Label As Label
    Friend WithEvents Interval2ToLabel As Label
    Friend WithEvents ToLabel As Label
    Friend WithEvents Interval2LimitBox As TextBox
    Friend WithEvents Interval2Label As Label
    Friend WithEvents Interval2Percent5SignLabel As Label
    Friend WithEvents Interval2Percent4SignLabel As Label
    Friend WithEvents Interval2Percent3SignLabel As Label
    Friend WithEvents Interval2Percent2SignLabel As Label
    Friend WithEvents Interval2Percent1SignLabel As Label
End Class
