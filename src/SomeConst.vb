''' <summary>
''' Holds program-wide constants and shared fields: the public version strings, private Win32 status
''' and URL flag values, and the public Windows show-window command codes.
''' </summary>
Module SomeConst
    Public Const Author As String = "Sam Ridley"
    Public Const CurrentYear As String = "2008"
    ''' <summary>
    ''' One As clause types all three fields as String, and each stays Nothing until assigned.
    ''' </summary>
    Public strVersioneOnline, strUrlVersioneOnline, strCurrentVersTxtOnline As String 'VERSIONE BASE

    'For Vb.Net
    Private Const MAX_PATH As Integer = 260
    Private Const ERROR_SUCCESS As Integer = 0
    ''' <summary>
    ''' These URL flags are separate bits, so several can be combined with Or. Being Private, they
    ''' are visible only inside this module.
    ''' </summary>
    Private Const URL_ESCAPE_SEGMENT_ONLY As Integer = &H2000
    Private Const URL_ESCAPE_PERCENT As Integer = &H1000
    Private Const URL_UNESCAPE_INPLACE As Integer = &H100000
    Private Const URL_INTERNAL_PATH As Integer = &H800000
    Private Const URL_DONT_ESCAPE_EXTRA_INFO As Integer = &H2000000
    Private Const URL_ESCAPE_SPACES_ONLY As Integer = &H4000000
    Private Const URL_DONT_SIMPLIFY As Integer = &H8000000

    Public Const SW_HIDE As Short = 0
    Public Const SW_MAXIMIZE As Short = 3
    Public Const SW_MINIMIZE As Short = 6
    ''' <summary>
    ''' Same value as SW_MAXIMIZE, matching the Win32 definitions.
    ''' </summary>
    Public Const SW_SHOWMAXIMIZED As Short = 3
    Public Const SW_SHOWMINIMIZED As Short = 2
    Public Const SW_SHOWNORMAL As Short = 1
    Public Const SW_SHOWNOACTIVATE As Short = 4
    Public Const SW_SHOWNA As Short = 8
    Public Const SW_SHOWMINNOACTIVE As Short = 7
    Public Const SW_SHOWDEFAULT As Short = 10
    Public Const SW_RESTORE As Short = 9
    Public Const SW_SHOW As Short = 5
End Module
