' Declares the native PrScrn entry point in PrScrn.dll, taking no arguments and returning a
' Boolean.
Option Explicit On
Option Strict On

Namespace PrintScreen
Friend Class DllClass1

    Declare Unicode Function Prscrn Lib "PrScrn.dll" Alias "PrScrn" () As Boolean
End Class
End Namespace
