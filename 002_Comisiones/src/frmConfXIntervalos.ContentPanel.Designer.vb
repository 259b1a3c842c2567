Partial Class frmConfXIntervalos
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelStart As Label
    Friend WithEvents Interval3Percent3Box As TextBox
    Friend WithEvents LabelEnd As Label
    Friend WithEvents Interval3Percent2Box As TextBox
    Friend WithEvents LabelStep As Label
    Friend WithEvents Interval3Percent1Box As TextBox
    Friend WithEvents LabelUnit As Label
    Friend WithEvents LabelNotes As Label
    Friend WithEvents Interval3LimitBox As TextBox
    Friend WithEvents LabelTotal As Label
    Friend WithEvents LabelCount As Label
    Friend WithEvents LabelAverage As Label
    Friend WithEvents LabelMinimum As Label
    Friend WithEvents LabelMaximum As Label
    Friend WithEvents LabelRange As Label
    Friend WithEvents PanelMain As Panel
    Friend WithEvents Interval2Percent5Box As TextBox
    Friend WithEvents LabelLimit As Label
    Friend WithEvents Interval2Percent4Box As TextBox
    Friend WithEvents LabelDelay As Label
    Friend WithEvents Interval2Percent3Box As TextBox
    Friend WithEvents LabelTimeout As Label
    Friend WithEvents Interval2Percent2Box As TextBox
    Friend WithEvents LabelRetry As Label
    Friend WithEvents Interval2Percent1Box As TextBox
    Friend WithEvents LabelBatch As Label
    Friend WithEvents LabelSource As Label
    Friend WithEvents LabelTarget As Label
    Friend WithEvents Interval2LimitBox As TextBox
    Friend WithEvents LabelPriority As Label
    Friend WithEvents LabelOwner As Label
    Friend WithEvents LabelStatus As Label
    Friend WithEvents LabelVersion As Label
    Friend WithEvents LabelCreated As Label
    Friend WithEvents LabelModified As Label
End Class
