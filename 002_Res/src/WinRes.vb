''' <summary>
''' Windows API calls used by the forms. PlaySound plays a WAV file; Form1 and Form2 pass
''' SND_FILENAME (&H20000) with SND_ASYNC (&H1).
''' </summary>
Module WinRes
    Public Declare Function PlaySound Lib "winmm.dll" (ByVal pszSound As String, ByVal hmod As IntPtr, ByVal fdwSound As Integer) As Boolean
End Module
