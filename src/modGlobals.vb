' Holds application-wide state shared across modules: the main MDI form used by FormHideShow, the
' program version, proxy and machine settings, and licence fields. Option Compare Text makes
' string comparisons written in this module ignore case.
Option Compare Text
Module modGlobals
    Public aktfrmHaupt As frmHaupt

    Public strSYSVeldeFenVersion As String = "3.1.00"

    Public strAKTGuid As String

    Public strSYSProxyServer As String
    Public strSYSProxyUser As String
    Public strSYSProxyPassword As String
    Public strSYSProxyDomain As String
    Public strSYSProxyAuthType As Short = 0
    Public strSYSMachineID As String

    Public strSYSAppKunde As String
    Public strSYSAppOrt As String

    Public strSYSAppLizenzkey As String
    Public strSYSAppRegistrierkey As String
    Public strSYSAppFreischaltkey As String
    Public intSYSAppLizenzart As Long
    Public intSYSAppIDINTApplication As Long
    Public intSYSAppLizenznummer As Long
    Public bolSYSAppLizenzGueltig As Boolean = False
    Public strSYSAppIDAppLizenzen As String
    Public strSYSUpdateDatei As String = "VeldeFenUpdate.exe"

    Public bolSYSKnotenGetOpen As Boolean
End Module
