Partial Class frmFootTickleSelector
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTorture6 As TextBox
    Friend WithEvents txtTorture5 As TextBox
    Friend WithEvents txtTorture4 As TextBox
    Friend WithEvents txtTorture3 As TextBox
    Friend WithEvents txtTorture2 As TextBox
    Friend WithEvents btnResetTypes As Button
    Friend WithEvents chkSafeWord As CheckBox
    Friend WithEvents grpSafeword As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents tTip1 As ToolTip
    Friend WithEvents grpRegistered As GroupBox
    Friend WithEvents lblRegisteredEmail As Label
    Friend WithEvents lblRegisteredName As Label
    Friend WithEvents btnStartSession As Button
    Friend WithEvents grpAudio As GroupBox
    Friend WithEvents btnAudioPreview As Button
    Friend WithEvents cboVoices As ComboBox
    Friend WithEvents lblMinutesMin As Label
    Friend WithEvents lblMinutesMax As Label
    Friend WithEvents lblCountdown As Label
    Friend WithEvents btnMethodSession As Button
    Friend WithEvents btnTimedSession As Button
    Friend WithEvents lblMethodTimeSelected As Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblTimerResume As Label
    Friend WithEvents lblTimerPause As Label
    Friend WithEvents chkSelectAll As CheckBox
    Friend WithEvents panTortures As Panel
    Friend WithEvents lblStartupGuide As Label
    Friend WithEvents lblBlanking1 As Label
    Friend WithEvents lblBlanking2 As Label
    Friend WithEvents lblStartupGuideMethod As Label
    Friend WithEvents lblStartupGuideTimed As Label
    Friend WithEvents lblStartupGuideArrowMethod As Label
    Friend WithEvents lblStartupGuideArrowLimits As Label
    Friend WithEvents lblStartupGuideArrowSafeword As Label
    Friend WithEvents lblStartupGuideArrowStart As Label
    Friend WithEvents imgStartupGuideMethod As PictureBox
    Friend WithEvents imgStartupGuideLimits As PictureBox
    Friend WithEvents imgStartupGuideSafeword As PictureBox
    Friend WithEvents imgStartupGuideStart As PictureBox
    Friend WithEvents lblTicklerGetReady As Label
    Friend WithEvents imgDalvaDexLogo As PictureBox
End Class
