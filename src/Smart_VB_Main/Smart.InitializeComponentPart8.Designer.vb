Option Strict Off
Option Explicit On


Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form
#Region "Windows-Designer-Generiert"
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
		Me.lbRelOut4Mask.Text = "Output 4"
		Me.lbRelOut4Mask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lbRelOut3Mask.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbRelOut3Mask.Location = New System.Drawing.Point(15, 75)
		Me.lbRelOut3Mask.Name = "lbRelOut3Mask"
		Me.lbRelOut3Mask.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbRelOut3Mask.Size = New System.Drawing.Size(120, 25)
		Me.lbRelOut3Mask.TabIndex = 92
		Me.lbRelOut3Mask.Text = "Output 3"
		Me.lbRelOut3Mask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lbRelOut2Mask.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbRelOut2Mask.Location = New System.Drawing.Point(15, 45)
		Me.lbRelOut2Mask.Name = "lbRelOut2Mask"
		Me.lbRelOut2Mask.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbRelOut2Mask.Size = New System.Drawing.Size(120, 25)
		Me.lbRelOut2Mask.TabIndex = 91
		Me.lbRelOut2Mask.Text = "Output 2"
		Me.lbRelOut2Mask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lbRelOut1Mask.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbRelOut1Mask.Location = New System.Drawing.Point(15, 15)
		Me.lbRelOut1Mask.Name = "lbRelOut1Mask"
		Me.lbRelOut1Mask.Size = New System.Drawing.Size(120, 25)
		Me.lbRelOut1Mask.TabIndex = 90
		Me.lbRelOut1Mask.Text = "Output 1"
		Me.lbRelOut1Mask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.StatusBar1.Location = New System.Drawing.Point(0, 345)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.ST1, Me.ST2})
		Me.StatusBar1.ShowPanels = True
		Me.StatusBar1.Size = New System.Drawing.Size(560, 25)
		Me.StatusBar1.TabIndex = 1
		Me.StatusBar1.Text = "StatusBar1"
		Me.ST1.Name = "ST1"
		Me.ST2.Name = "ST2"
		Me.ST2.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(560, 370)
		Me.ControlBox = False
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.Panel)
		Me.Name = "Smart"
		Me.ShowInTaskbar = False
		Me.Text = "Parameter"
		Me.Panel.ResumeLayout(False)
		Me.TabPageEndLimit.ResumeLayout(False)
		CType(Me.fmPosHyst,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPosZu,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPosAuf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPotiSinn2,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageTorque.ResumeLayout(False)
		CType(Me.fmBoostZU,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmBoostAUF,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmLimitM,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmMaxMZu,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmMaxMAuf,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPagePosition.ResumeLayout(False)
		CType(Me.fmPosZwiHyst,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGPosNot1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPosZwi4,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPosZwi3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPosZwi2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPosZwi1,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageStepMode.ResumeLayout(False)
		CType(Me.fmTaktPauseZu,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmTaktLaufZu,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmTaktEndeZu,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmTaktBeginnZu,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmTaktPauseAuf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmTaktLaufAuf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmTaktEndeAuf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmTaktBeginnAuf,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPagePositionSignal.ResumeLayout(False)
		CType(Me.fmOut20mAKorr,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmOut20mAEnd,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmOut20mAAnf,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPagePositioner.ResumeLayout(False)
		CType(Me.fmPIDPer1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDMinImp1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRG20mAKorr,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGSteig,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGSollProzEnd,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGSollProzAnf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGPosProzEnd,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGPosProzAnf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGTot,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRGPosNot3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRG20mAEnd,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRG20mAAnf,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPagePID.ResumeLayout(False)
		CType(Me.fmPIDExtIstEnd,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDExtIstAnf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPID20mAKorr,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDMinImp2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDPer2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDS,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDP,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDD,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDI,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPID20mAEnd,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPID20mAAnf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPIDSollFix,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageOutput.ResumeLayout(False)
		Me.TabPageIdentification.ResumeLayout(False)
		Me.TabPageIdentification.PerformLayout
		Me.TabPagePassword.ResumeLayout(False)
		Me.TabPagePassword.PerformLayout
		Me.TabPageProfibus.ResumeLayout(False)
		CType(Me.fmProfibusInfo4,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmProfibusInfo3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmProfibusInfo2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmProfibusWDT,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmProfibusAdr2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmProfibusAdr1,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageMotor.ResumeLayout(False)
		CType(Me.fmUser24VOut,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmFailSafe,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmBereitVerz,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageMiscanellanous.ResumeLayout(False)
		CType(Me.fmInfozeile,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageSystem1.ResumeLayout(False)
		CType(Me.fmSmartcode,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmGMRType,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmLCDGain,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSmartcodeHigh,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSmartcodeLow,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmLCDKontrast,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPotiSinn,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmFUnr,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmPID20mAKorr2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmSRG20mAKorr2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmOut20mAKorr2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmDrehmoOffsetRechts,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmDrehmoOffsetLinks,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmDrehmoKalibRechts,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmDrehmoKalibLinks,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageSystem2.ResumeLayout(False)
		Me.TabPageSystem2.PerformLayout
		CType(Me.fmProjektSub,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmProjekt,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmAntriebsnr,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageSystem3.ResumeLayout(False)
		CType(Me.fmHWConf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmBasisConf,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmFSUnitVerz,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfFSLimit,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmScaleNm,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfZuLimit,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfAufLimit,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmDisplayInfo,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageSystem4.ResumeLayout(False)
		Me.TabPageSystem4.PerformLayout
		Me.TabPageCharacteristics.ResumeLayout(False)
		Me.TabPageCharacteristics.PerformLayout
		CType(Me.V43,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V42,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V41,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V40,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V39,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V38,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V37,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V36,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V35,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V34,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V33,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V32,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V31,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V30,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V29,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V28,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V27,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V26,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V25,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V24,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V23,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V22,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V21,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V20,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V19,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V18,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V17,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V16,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V15,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V14,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V13,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V12,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V11,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V10,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V09,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V08,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V07,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V06,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V05,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V04,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V03,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V02,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V01,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.V00,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageSpeed.ResumeLayout(False)
		CType(Me.fmfZuNot,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfZuFern,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfZuOrt,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfMin,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfDicht,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfAufNot,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfAufFern,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmfAufOrt,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageRamp.ResumeLayout(False)
		CType(Me.fmRampNot,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmRampFern,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.fmRampOrt,System.ComponentModel.ISupportInitialize).EndInit
		Me.TabPageInput.ResumeLayout(False)
		Me.TabPageOutput2.ResumeLayout(False)
		CType(Me.ST1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.ST2,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
End Namespace
