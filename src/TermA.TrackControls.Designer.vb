Partial Class TermA
    Inherits System.Windows.Forms.Form

    Friend WithEvents bT11 As System.Windows.Forms.Button
    Friend WithEvents bT10 As System.Windows.Forms.Button
    Friend WithEvents bT9 As System.Windows.Forms.Button
    Friend WithEvents bT8 As System.Windows.Forms.Button
    Friend WithEvents bT14 As System.Windows.Forms.Button
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents labAmt As System.Windows.Forms.Label
    Friend WithEvents bT20 As System.Windows.Forms.Button
    Friend WithEvents bT19 As System.Windows.Forms.Button
    Friend WithEvents bT18 As System.Windows.Forms.Button
    Friend WithEvents bT17 As System.Windows.Forms.Button
    Friend WithEvents bP20 As System.Windows.Forms.Button
    Friend WithEvents bP19 As System.Windows.Forms.Button
    Friend WithEvents bP18 As System.Windows.Forms.Button
    Friend WithEvents bP17 As System.Windows.Forms.Button
    Friend WithEvents GDtimerA As System.Windows.Forms.Timer
    Friend WithEvents labPtm As System.Windows.Forms.Label
    Friend WithEvents labCurrentRace As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bT34 As System.Windows.Forms.Button
    Friend WithEvents bT27 As System.Windows.Forms.Button
    Friend WithEvents bT33 As System.Windows.Forms.Button
    Friend WithEvents bT26 As System.Windows.Forms.Button
    Friend WithEvents bT32 As System.Windows.Forms.Button
    Friend WithEvents bT21 As System.Windows.Forms.Button
    Friend WithEvents bT25 As System.Windows.Forms.Button
    Friend WithEvents bT24 As System.Windows.Forms.Button
    Friend WithEvents bT23 As System.Windows.Forms.Button
    Friend WithEvents bT22 As System.Windows.Forms.Button
    Friend WithEvents bT31 As System.Windows.Forms.Button
    Friend WithEvents bT30 As System.Windows.Forms.Button
    Friend WithEvents bT29 As System.Windows.Forms.Button
    Friend WithEvents bT28 As System.Windows.Forms.Button
    Friend WithEvents bT36 As System.Windows.Forms.Button
    Friend WithEvents bT35 As System.Windows.Forms.Button
    Friend WithEvents btnA As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents bT16 As System.Windows.Forms.Button
    Friend WithEvents bT15 As System.Windows.Forms.Button
    Friend WithEvents bP16 As System.Windows.Forms.Button
    Friend WithEvents bP15 As System.Windows.Forms.Button
End Class
