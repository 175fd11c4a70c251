''' <summary>Write language pack for HAT820 (FrmMain's language item): the program's Frm_WriteLanguage (HAT600P, linked).</summary>
Public Class Frm_WriteLanguage820
    Inherits Frm_WriteLanguage
End Class
