Namespace Smart_VB_Main
Partial Class Wizzard
   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

   Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
   Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
   Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents Label5 As System.Windows.Forms.Label
   Friend WithEvents Label6 As System.Windows.Forms.Label
   Friend WithEvents Label7 As System.Windows.Forms.Label
   Friend WithEvents lbSmartcodeLow As System.Windows.Forms.Label
   Friend WithEvents lbSmartcodeHigh As System.Windows.Forms.Label
   Friend WithEvents fmSmartcodeLow As System.Windows.Forms.NumericUpDown
   Friend WithEvents fmSmartcodeHigh As System.Windows.Forms.NumericUpDown
   Friend WithEvents lbSprache As System.Windows.Forms.Label
   Friend WithEvents fmSprache As System.Windows.Forms.ComboBox
   Friend WithEvents lbInfozeile As System.Windows.Forms.Label
   Friend WithEvents fmInfozeile As System.Windows.Forms.NumericUpDown
   Friend WithEvents AutoISTCall As System.Windows.Forms.CheckBox
   Friend WithEvents SetIstCall As System.Windows.Forms.Button
   Friend WithEvents fmOut20mAKorr2 As System.Windows.Forms.NumericUpDown
   Friend WithEvents lbOut20mAKorr2 As System.Windows.Forms.Label
   Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
   Friend WithEvents AutoSollCal As System.Windows.Forms.Button
   Friend WithEvents fmSRG20mAKorr2 As System.Windows.Forms.NumericUpDown
   Friend WithEvents lbSRG20mAKorr2 As System.Windows.Forms.Label

   Friend WithEvents Label8 As System.Windows.Forms.Label
   Friend WithEvents Label9 As System.Windows.Forms.Label
   Friend WithEvents lbSollVal As System.Windows.Forms.Label
   Friend WithEvents SetDEROffset As System.Windows.Forms.Button
   Friend WithEvents SetDELOffset As System.Windows.Forms.Button
   Friend WithEvents AutoDEROffset As System.Windows.Forms.Button
   Friend WithEvents AutoDELOffset As System.Windows.Forms.Button
   Friend WithEvents fmDrehmoOffsetRechts As System.Windows.Forms.NumericUpDown
   Friend WithEvents fmDrehmoOffsetLinks As System.Windows.Forms.NumericUpDown
   Friend WithEvents lbDrehmoOffsetRechts As System.Windows.Forms.Label
   Friend WithEvents lbDrehmoOffsetLinks As System.Windows.Forms.Label
   Friend WithEvents Label10 As System.Windows.Forms.Label
   Friend WithEvents Label11 As System.Windows.Forms.Label
   Friend WithEvents Label12 As System.Windows.Forms.Label
   Friend WithEvents Label13 As System.Windows.Forms.Label
   Friend WithEvents SetT As System.Windows.Forms.Button
   Friend WithEvents SetDERCal As System.Windows.Forms.Button
   Friend WithEvents SetDELCal As System.Windows.Forms.Button
   Friend WithEvents fmLimitM As System.Windows.Forms.NumericUpDown
	Friend WithEvents fmMaxMZu As System.Windows.Forms.NumericUpDown
	Friend WithEvents fmMaxMAuf As System.Windows.Forms.NumericUpDown
	Friend WithEvents lbLimitM As System.Windows.Forms.Label
	Friend WithEvents lbMaxMZu As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
   Friend WithEvents fmDrehmoKalibRechts As System.Windows.Forms.NumericUpDown
   Friend WithEvents fmDrehmoKalibLinks As System.Windows.Forms.NumericUpDown
   Friend WithEvents lbDrehmoKalibRechts As System.Windows.Forms.Label
   Friend WithEvents lbDrehmoKalibLinks As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
   Friend WithEvents Label16 As System.Windows.Forms.Label
   Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
   Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
   Friend WithEvents fmMyCom As System.Windows.Forms.TextBox
   Friend WithEvents Button2 As System.Windows.Forms.Button
   Friend WithEvents Button3 As System.Windows.Forms.Button
   Friend WithEvents Button4 As System.Windows.Forms.Button
   Friend WithEvents Button5 As System.Windows.Forms.Button
   Friend WithEvents Button6 As System.Windows.Forms.Button
   Friend WithEvents Button7 As System.Windows.Forms.Button
   Friend WithEvents Button8 As System.Windows.Forms.Button
   Friend WithEvents Button9 As System.Windows.Forms.Button
   Friend WithEvents Button10 As System.Windows.Forms.Button
   Friend WithEvents Button11 As System.Windows.Forms.Button
   Friend WithEvents Button12 As System.Windows.Forms.Button
   Friend WithEvents Button13 As System.Windows.Forms.Button
#End Region

End Class
End Namespace
