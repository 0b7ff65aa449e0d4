''' <summary>
''' LOINC helpers for the custom cassette and cup setups (frmCustomCassette, frmCustomiCup) and Custom Labs (frmCustom).
''' </summary>
Module LOINC

    ''' <summary>
    ''' Returns the code as typed when it is digits, a dash and the right mod 10 check digit; an empty
    ''' text stays empty. Anything else is reported to the user and comes back empty.
    ''' </summary>
    Function CheckLOINC(ByVal Code As String) As String
        If Code = "" Then Return ""
        If System.Text.RegularExpressions.Regex.IsMatch(Code, "^[0-9]+-[0-9]$") Then
            ' Mod 10 rule: from the rightmost digit of the number, every other digit is doubled
            ' (digits of the product summed), all are added, and the check digit brings the sum
            ' up to a multiple of 10. For 19261 the sum is 23, so the code is 19261-7.
            Dim Number As String = Code.Substring(0, Code.Length - 2)
            Dim Sum As Integer = 0
            Dim Digit As Integer
            For i As Integer = 0 To Number.Length - 1
                Digit = CInt(Number.Substring(Number.Length - 1 - i, 1))
                If i Mod 2 = 0 Then
                    Digit = Digit * 2
                    If Digit > 9 Then Digit = Digit - 9
                End If
                Sum = Sum + Digit
            Next
            If (10 - Sum Mod 10) Mod 10 = CInt(Code.Substring(Code.Length - 1)) Then Return Code
        End If
        MsgBox(Code & " is not a valid LOINC code." & vbCrLf & "A LOINC code is a number, a dash and a check digit, for example 19261-7.", MsgBoxStyle.OkOnly, "Invalid LOINC Code")
        Return ""
    End Function

    ''' <summary>
    ''' LOINC code of a drug screen abbreviation (urine screen method). Only codes known for certain
    ''' are listed; any other abbreviation gives empty.
    ''' </summary>
    Function AutoLOINC(ByVal Abbreviation As String) As String
        Select Case UCase(Trim(Abbreviation))
            Case "AMP"
                Return "19261-7"
            Case "COC"
                Return "14314-9"
            Case "THC"
                Return "18282-4"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Long name of a drug screen abbreviation; an unknown abbreviation gives empty.
    ''' </summary>
    Function AutoLongDrugName(ByVal Abbreviation As String) As String
        Select Case UCase(Trim(Abbreviation))
            Case "AMP"
                Return "Amphetamine"
            Case "BAR"
                Return "Barbiturates"
            Case "BZO"
                Return "Benzodiazepines"
            Case "BUP"
                Return "Buprenorphine"
            Case "COC"
                Return "Cocaine"
            Case "EDDP"
                Return "Methadone Metabolite (EDDP)"
            Case "FEN"
                Return "Fentanyl"
            Case "MDMA"
                Return "Ecstasy (MDMA)"
            Case "MET", "MAMP"
                Return "Methamphetamine"
            Case "MOP"
                Return "Morphine"
            Case "OPI"
                Return "Opiates"
            Case "MTD"
                Return "Methadone"
            Case "OXY"
                Return "Oxycodone"
            Case "PCP"
                Return "Phencyclidine"
            Case "PPX"
                Return "Propoxyphene"
            Case "TCA"
                Return "Tricyclic Antidepressants"
            Case "THC"
                Return "Marijuana (THC)"
            Case "TRA"
                Return "Tramadol"
            Case Else
                Return ""
        End Select
    End Function

End Module
