Partial Class F100F
    Inherits System.Windows.Forms.Form

    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents TabControl2 As System.Windows.Forms.TabControl
    Public WithEvents Sheet0 As System.Windows.Forms.TabPage
    Public WithEvents AxFramer0 As AxDSOFramer.AxFramerControl
    Public WithEvents Panel0 As System.Windows.Forms.Panel
    Public WithEvents FpSpread1 As FarPoint.Win.Spread.FpSpread
    Public WithEvents FpSpread2 As FarPoint.Win.Spread.FpSpread
    Public WithEvents FpSpread3 As FarPoint.Win.Spread.FpSpread
    Public WithEvents FpSpread5 As FarPoint.Win.Spread.FpSpread
    Public WithEvents FpSpread4 As FarPoint.Win.Spread.FpSpread
    Public WithEvents TabControl3 As System.Windows.Forms.TabControl
    Public WithEvents TabControl4 As System.Windows.Forms.TabControl
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
End Class
