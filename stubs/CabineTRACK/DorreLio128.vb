' Stand-in for the CabineTRACK DorreLio tag structure library (not available here): decoding of
' the 128-bit DorreLio tag read from an RFID EPC. The real layout can't be had, so this one is
' used. 32 hex digits, counted from 1:
'   1       header "E"
'   2       TagType, one hex digit, 1 to F
'   3-8     JobNbr
'   9-12    AssemblyPrefix
'   13-16   AssemblySuffix, two ASCII letter codes in hex, 00 for none ("4300" is "C", "4154" is "AT")
'   17-20   Component
'   21-23   HeightIN
'   24-25   Height32nd
'   26-28   WidthIN
'   29-30   Width32nd
'   31-32   "00"
' Numeric fields other than TagType are written in decimal digits. Upper or lower case hex is
' accepted. Example: E1012345001243000001024080121600 is type 1, job 12345, assembly 12 "C",
' component 1, height 24 8/32, width 12 16/32.
Imports System.Globalization

Namespace CabineTRACK.DorreLio.TagStructure

    Public NotInheritable Class DorreLio128Factory

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Registers the DorreLio128 layout. This stand-in decodes directly in
        ''' DorreLio128.TryConvertTagHexToDorreLio128 and keeps no registry, so this does nothing.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

    ''' <summary>The fields of one decoded DorreLio128 tag.</summary>
    Public Class DorreLio128

        Public ReadOnly Property TagType As Integer
        Public ReadOnly Property JobNbr As Integer
        Public ReadOnly Property AssemblyPrefix As Integer
        Public ReadOnly Property AssemblySuffix As String
        Public ReadOnly Property Component As Integer
        Public ReadOnly Property HeightIN As Integer
        Public ReadOnly Property Height32nd As Integer
        Public ReadOnly Property WidthIN As Integer
        Public ReadOnly Property Width32nd As Integer

        Private Sub New(ByVal hex As String, ByVal tagType As Integer, ByVal suffix As String)
            Me.TagType = tagType
            JobNbr = Integer.Parse(hex.Substring(2, 6), CultureInfo.InvariantCulture)
            AssemblyPrefix = Integer.Parse(hex.Substring(8, 4), CultureInfo.InvariantCulture)
            AssemblySuffix = suffix
            Component = Integer.Parse(hex.Substring(16, 4), CultureInfo.InvariantCulture)
            HeightIN = Integer.Parse(hex.Substring(20, 3), CultureInfo.InvariantCulture)
            Height32nd = Integer.Parse(hex.Substring(23, 2), CultureInfo.InvariantCulture)
            WidthIN = Integer.Parse(hex.Substring(25, 3), CultureInfo.InvariantCulture)
            Width32nd = Integer.Parse(hex.Substring(28, 2), CultureInfo.InvariantCulture)
        End Sub

        ''' <summary>The decoded tag, or Nothing when the hex is not a DorreLio128 tag.</summary>
        Public Shared Function TryConvertTagHexToDorreLio128(ByVal hex As String) As DorreLio128
            If hex Is Nothing OrElse hex.Length <> 32 Then Return Nothing
            hex = hex.ToUpperInvariant()
            If hex(0) <> "E"c OrElse hex.Substring(30, 2) <> "00" Then Return Nothing

            Dim tagType As Integer = "0123456789ABCDEF".IndexOf(hex(1))
            If tagType < 1 Then Return Nothing

            ' Every decimal field: digits 3-12 and 17-30.
            If Not AllDigits(hex.Substring(2, 10)) OrElse Not AllDigits(hex.Substring(16, 14)) Then Return Nothing

            Dim first As Integer
            Dim second As Integer
            If Not Integer.TryParse(hex.Substring(12, 2), NumberStyles.AllowHexSpecifier, CultureInfo.InvariantCulture, first) OrElse
               Not Integer.TryParse(hex.Substring(14, 2), NumberStyles.AllowHexSpecifier, CultureInfo.InvariantCulture, second) Then
                Return Nothing
            End If

            ' Either both codes are 00, or a letter then a letter or 00.
            Dim suffix As String
            If first = 0 Then
                If second <> 0 Then Return Nothing
                suffix = ""
            ElseIf Not IsLetterCode(first) Then
                Return Nothing
            ElseIf second = 0 Then
                suffix = ChrW(first)
            ElseIf IsLetterCode(second) Then
                suffix = ChrW(first) & ChrW(second)
            Else
                Return Nothing
            End If

            Return New DorreLio128(hex, tagType, suffix)
        End Function

        Private Shared Function AllDigits(ByVal s As String) As Boolean
            Return s.All(Function(c) c >= "0"c AndAlso c <= "9"c)
        End Function

        Private Shared Function IsLetterCode(ByVal code As Integer) As Boolean
            Return (code >= AscW("A"c) AndAlso code <= AscW("Z"c)) OrElse (code >= AscW("a"c) AndAlso code <= AscW("z"c))
        End Function
    End Class

End Namespace
