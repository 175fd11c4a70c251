''' <summary>Write language pack for HAT880 (FrmMain's language item): the program's Frm_WriteLanguage (HAT600P, linked).</summary>
Public Class Frm_WriteLanguage880
    Inherits Frm_WriteLanguage
End Class
