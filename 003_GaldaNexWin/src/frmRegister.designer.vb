Imports GaldaNex.Def

Imports GaldaNex.Forms
Imports GaldaNex.Win.Globals
Imports GaldaNex.Dialog
Imports GaldaNex.IO
Imports GaldaNex.DBEngine
Imports GaldaNex.XP
Partial Public Class frmRegister
  Inherits System.Windows.Forms.Form

  Friend WithEvents Label25 As Label
End Class
