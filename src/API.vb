' Die Api Deklarationen
Module API

    ' SendMessage mit ByRef-Parameter, z.B. EM_SETTABSTOPS (203) für die Tabulatoren eines Textfelds
    Public Declare Function SendMessageRef Lib "user32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer

End Module
