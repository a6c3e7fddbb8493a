''' <summary>
''' Reads and changes the decimal separator of the current user's Windows locale through direct
''' kernel32 calls. Reading asks GetLocaleInfoA first for the buffer size, then for the text itself.
''' Writing goes through SetLocaleInfoA, and it reads the current value first so that an unchanged
''' separator is not written again.
''' </summary>
Module SEPARATEUR_DECIMAL

    Private Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, ByVal LCTYPE As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer
    Private Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" (ByVal Locale As Integer, ByVal LCTYPE As Integer, ByVal lpLCData As String) As Integer
    Private Declare Function GetUserDefaultLCID Lib "kernel32" () As Integer
    Private Const LOCALE_SDECIMAL As Integer = 14

    Public Property DecimalSeparator() As String
        Get
            Dim lpLCData As String
            Dim Locale As Integer
            Dim iLen As Integer
            Locale = GetUserDefaultLCID()
            ' With a zero-length buffer GetLocaleInfo returns the size needed, terminating null
            ' included; the buffer takes it all and the null is cut off.
            iLen = GetLocaleInfo(Locale, LOCALE_SDECIMAL, vbNullString, 0)
            lpLCData = Space(iLen)
            GetLocaleInfo(Locale, LOCALE_SDECIMAL, lpLCData, iLen)
            DecimalSeparator = Strings.Left(lpLCData, iLen - 1)
        End Get
        
        Set(ByVal strValue As String)
            ' This comparison runs the getter, so a value equal to the current separator makes no
            ' system call at all.
            If strValue <> DecimalSeparator Then
                ' Only a period or a comma is written. Any other value is ignored without an
                ' error, and the result of SetLocaleInfo is never checked.
                If strValue = "." Or strValue = "," Then
                    Dim Locale As Integer
                    Locale = GetUserDefaultLCID()
                    Call SetLocaleInfo(Locale, LOCALE_SDECIMAL, strValue)
                End If
            End If
        End Set
    End Property
End Module
