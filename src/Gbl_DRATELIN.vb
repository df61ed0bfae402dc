''' <summary>
''' Exposes one program-wide instance each of the SOLDEVO and Mech Typ_Bukken records.
''' </summary>
Module Gbl_DRATELIN
    Public Gbl_SOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage
    Public Gbl_Mech_Bukken As Typ_Bukken.Mech_BukkenKanriManage
End Module
