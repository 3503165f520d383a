Imports System.IO.Path
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports AudioSoundRecorderF4

Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

End Class
