''' <summary>
''' Declares project-wide Friend variables, one for each form class, so code anywhere in the project
''' can share one instance of each form.
''' </summary>
Module Module1
    Friend F1 As Form1
    Friend FALOL As frmAlmOl
    Friend FALM As Form3
    Friend FAKT As aktif_alarmlar
    Friend FESKİ As eski_alm
    Friend FTNKDETAY As frmtank_detay
    Friend FBTNTANK As btntnk
    Friend FYAZ As yazdir
    Friend FTUS As tuslar
    Friend FJBLER As jb_tanklari
    Friend fkarıştırma As karıştırma
End Module
