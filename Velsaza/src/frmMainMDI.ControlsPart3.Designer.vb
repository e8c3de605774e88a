Partial Class frmMainMDI
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuTaxList As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUserAutoSmsConfig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuErrorReport As System.Windows.Forms.MenuItem
    Friend WithEvents txtSender As System.Windows.Forms.TextBox
    Friend WithEvents txtSimpleMemo As System.Windows.Forms.TextBox
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents FolderMemo As System.Windows.Forms.Label
    Friend WithEvents pnlSimpleMemo As System.Windows.Forms.Panel
    Friend WithEvents pnlInfoMemo As System.Windows.Forms.Panel
    Friend WithEvents mnuUnLine3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnLine4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem33 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCMSManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCMSRequestList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAttendRules As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUserAttendRuleTime As System.Windows.Forms.MenuItem
    Friend WithEvents btnSavedMessage As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCashReceiptList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCashReceiptAdd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSmsList2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuScoreSchoolManager2 As System.Windows.Forms.MenuItem
    Friend WithEvents btnPhoneBook As System.Windows.Forms.Button
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHomepage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAcaBoard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaAge As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolPayDateMove As System.Windows.Forms.MenuItem
    Friend WithEvents mnuECreditUrl As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem39 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdu3000Home As System.Windows.Forms.MenuItem
End Class
