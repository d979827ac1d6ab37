Option Strict On
Option Explicit On

''' <summary>
''' Both calls work in screen coordinates, in pixels. POINT_API must keep X before Y as two
''' Integers, because user32 reads it with the native POINT layout. A False result means the call
''' failed.
''' </summary>
Module WinAPI

    ''' <summary>
    ''' POINT (coordinate) structure
    ''' 
    ''' Contains the coordinates of a point on some widget or the screen
    ''' </summary>
    Structure POINT_API
        ''' <summary>Horizontal coordinate</summary>
        Dim X As Integer

        ''' <summary>Vertical coordinate</summary>
        Dim Y As Integer
    End Structure

    ''' <summary>
    ''' GetCursorPos - reads mouse pointer position
    ''' </summary>
    ''' <param name="lpPoint">output parameter. The current cursor position is returned in the lpPoint member.</param>
    ''' <returns>result of function execution.</returns>
    ''' <remarks>
    ''' This function enables you to get the current mouse pointer position
    ''' </remarks>
    Public Declare Function GetCursorPos Lib "user32.dll" (ByRef lpPoint As POINT_API) As Boolean

    ''' <summary>
    ''' Set Cursor Pos procedure
    ''' </summary>
    ''' <param name="lpPoint">Position point of new state of mouse pointer.</param>
    ''' <returns>result of function execution.</returns>
    Public Function SetCursorPos(lpPoint As POINT_API) As Boolean
        Return NativeSetCursorPos(lpPoint.X, lpPoint.Y)
    End Function

    Private Declare Function NativeSetCursorPos Lib "user32.dll" Alias "SetCursorPos" (ByVal x As Integer, ByVal y As Integer) As Boolean
End Module
