' Fills in a check form: Show displays the window, writes the date and the dollar figure, reads
' the signer's first and last names from the current user's registry, then spells the amount out
' in words. The amount is fixed to two decimals and split at the point, and GetFigures is called
' once for the whole dollars and once for the cents. GetFigures calls itself, naming the leading
' group of digits and recursing on the rest, and pads each result with a space at each end so
' joined pieces stay apart.
Imports Microsoft.Win32
Public Class Check

    ''' <summary>
    ''' Only this overload fills the labels; the base Show runs first, so the form is displayed
    ''' before its text is set.
    ''' </summary>
    Public Overloads Sub Show(ByVal value As Decimal, ByVal payment_date As DateTime)
        MyBase.Show()
        lbl_check_date.Text = payment_date
        ' The figure is written as the Decimal converts to text, with no forced two decimals,
        ' unlike the words below.
        lbl_dollar_value.Text = "$" & value

        'get & display signer name
        Try
            Dim first_name As Object
            Dim last_name As Object

            Dim reg_key As RegistryKey
            reg_key = Registry.CurrentUser
            ' If the key is missing, OpenSubKey returns Nothing and the next GetValue throws,
            ' which drops into the Catch and leaves the signature label unchanged.
            reg_key = reg_key.OpenSubKey("SOFTWARE\\STREAMLINE MORTGAGE")
            first_name = reg_key.GetValue("first_name")
            last_name = reg_key.GetValue("last_name")
            ' A missing value comes back as Nothing and joins as empty text, so a lone space can
            ' be shown.
            lbl_check_signature.Text = first_name & " " & last_name
            reg_key.Close()

        Catch ex As Exception
            'leave check blank
        End Try

        'value* to be displayed as text
        Dim x(5) As String
        ' The amount is written with exactly two decimals and a "." in any culture, so the second
        ' element always holds the cents: 0.5 gives "0.50".
        x = Split(value.ToString("0.00", Globalization.CultureInfo.InvariantCulture), ".")
        Dim dollarValue As String = GetFigures(x(0))
        Dim centsValue As String = " Zero "
        If x.Length > 1 Then centsValue = GetFigures(x(1))
        ' Both parts come back with a space at each end, so "and" gets its own spaces: 125.05
        ' gives " One Hundred Twenty Five and Five ".
        lbl_text_value.Text = dollarValue & "and" & centsValue
    End Sub

    ''' <summary>
    ''' Raising the form on every repaint keeps the check above other windows whenever it is
    ''' redrawn.
    ''' </summary>
    Private Sub Check_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        BringToFront()
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the words for a string of digits, padded with a space at each end; anything after a
    ''' "." is ignored. Lengths one to fifteen are handled, and any other length matches no Case and
    ''' yields a single space.
    ''' </summary>
    Function GetFigures(ByRef x As String) As String
        'pass a string, pass by reference

        Dim strFigure(10) As String
        Dim psString As String, strUnit4 As String, strUnit5 As String, strUnit6 As String, strUnit7 As String, strUnit9 As String, strUnit12 As String, strUnit As String, conversion_back As String
        strFigure(0) = "Zero"
        strFigure(1) = "One"
        strFigure(2) = "Two"
        strFigure(3) = "Three"
        strFigure(4) = "Four"
        strFigure(5) = "Five"
        strFigure(6) = "Six"
        strFigure(7) = "Seven"
        strFigure(8) = "Eight"
        strFigure(9) = "Nine"

        Dim strFigureA(10) As String

        strFigureA(0) = "Ten"
        strFigureA(1) = "Eleven"
        strFigureA(2) = "Twelve"
        strFigureA(3) = "Thirteen"
        strFigureA(4) = "Fourteen"
        strFigureA(5) = "Fifteen"
        strFigureA(6) = "Sixteen"
        strFigureA(7) = "Seventeen"
        strFigureA(8) = "Eightteen"
        strFigureA(9) = "Nineteen"

        Dim strFigureB(10) As String

        strFigureB(2) = "Twenty"
        strFigureB(3) = "Thirty"
        strFigureB(4) = "Fourty"
        strFigureB(5) = "Fifty"
        strFigureB(6) = "Sixty"
        strFigureB(7) = "Seventy"
        strFigureB(8) = "Eighty"
        strFigureB(9) = "Ninety"
        strUnit = "Hundred"
        strUnit4 = "Thousand"
        strUnit5 = "Lakh"
        strUnit7 = "Crore"
        strUnit9 = "Billion"
        strUnit6 = "Million"
        strUnit12 = "Trillion"

        Dim strTemp(5) As String
        strTemp = Split(x, ".")
        psString = (strTemp(0))
        ' Each Case names the leading digits and recurses on the trailing ones, adding the
        ' trailing words only when they are nonzero, so 1000 gives " One Thousand " with no
        ' "Zero".
        Select Case Len(psString)
            Case 1
                ' Uses x itself as the index, so x must be a single digit here.
                GetFigures = strFigure(x)
            Case 2
                ' For 25 the units give " Five " and the next line puts "Twenty" in front; a units
                ' digit of zero skips this, so 20 is just "Twenty".
                If Int(CDbl(Strings.Right(psString, 1))) > 0 And CDbl(Strings.Left(psString, 1)) > 1 Then GetFigures = GetFigures(CStr(Int(CDbl(Strings.Right(psString, 1)))))
                If CDbl(Strings.Left(psString, 1)) > 1 Then GetFigures = strFigureB(CStr(Strings.Left(psString, 1))) + GetFigures
                If CDbl(Strings.Left(psString, 1)) = 1 Then GetFigures = strFigureA(CStr(Strings.Right(psString, 1)))
                ' A leading zero, as in cents of "05" or "00", reads as the last digit alone.
                If CDbl(Strings.Left(psString, 1)) = 0 Then GetFigures = strFigure(CStr(Strings.Right(psString, 1)))
            Case 3
                If Int(CDbl(Strings.Right(psString, 2))) > 0 Then GetFigures = GetFigures(CStr(Int(CDbl(Strings.Right(psString, 2))))) ' in the first 2 digits if the first digit is zero
                ' For 125 this builds " One " + "Hundred" + " Twenty Five ".
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 1))))) + strUnit + GetFigures
            Case 4
                If Int(CDbl(Strings.Right(psString, 3))) > 0 Then GetFigures = GetFigures(CStr(Int(CDbl(Strings.Right(psString, 3)))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 1))))) + strUnit4 + GetFigures
            Case 5
                If Int(CDbl(Strings.Right(psString, 3))) > 0 Then GetFigures = GetFigures(CStr(Int(CDbl(Strings.Right(psString, 3)))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 2))))) + strUnit4 + GetFigures
            Case 6
                If CInt(Strings.Right(psString, 5)) > 0 Then GetFigures = GetFigures(CStr(CInt(Strings.Right(psString, 5))))
                ' Six and seven digits follow lakh grouping: the last five digits are named on
                ' their own and the leading one or two count lakhs, so 250000 reads "Two Lakh
                ' Fifty Thousand".
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 1))))) + strUnit5 + GetFigures
            Case 7
                If CInt(Strings.Right(psString, 5)) > 0 Then GetFigures = GetFigures(CStr(CInt(Strings.Right(psString, 5))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 2))))) + strUnit5 + GetFigures
            Case 8
                If CInt(Strings.Right(psString, 7)) > 0 Then GetFigures = GetFigures(CStr(CInt(Strings.Right(psString, 7))))
                ' Eight and nine digits count crores above the last seven digits, which recurse
                ' through the lakh cases.
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 1))))) + strUnit7 + GetFigures
            Case 9
                If CInt(Strings.Right(psString, 7)) > 0 Then GetFigures = GetFigures(CStr(CInt(Strings.Right(psString, 7))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 2))))) + strUnit7 + GetFigures
            Case 10
                ' Ten and eleven digits count billions over the last nine digits, which still fit
                ' CInt.
                If CInt(Strings.Right(psString, 9)) > 0 Then GetFigures = GetFigures(CStr(CInt(Strings.Right(psString, 9))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 1))))) + strUnit9 + GetFigures
            Case 11
                If CInt(Strings.Right(psString, 9)) > 0 Then GetFigures = GetFigures(CStr(CInt(Strings.Right(psString, 9))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 2))))) + strUnit9 + GetFigures
            Case 12
                ' From twelve digits on the groups are billions and trillions: the leading three
                ' digits count billions, and thirteen to fifteen digits count trillions.
                If Val(Strings.Right(psString, 9)) > 0 Then GetFigures = GetFigures(CStr(Val(Strings.Right(psString, 9))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 3))))) + strUnit9 + GetFigures
            Case 13
                ' Val reads the trailing digits as a Double instead of using CInt.
                If Val(Strings.Right(psString, 12)) > 0 Then GetFigures = GetFigures(CStr(Val(Strings.Right(psString, 12))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 1))))) + strUnit12 + GetFigures
            Case 14
                If Val(Strings.Right(psString, 12)) > 0 Then GetFigures = GetFigures(CStr(Val(Strings.Right(psString, 12))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 2))))) + strUnit12 + GetFigures
            Case 15
                If Val(Strings.Right(psString, 12)) > 0 Then GetFigures = GetFigures(CStr(Val(Strings.Right(psString, 12))))
                GetFigures = GetFigures(CStr(Int(CDbl(Strings.Left(psString, 3))))) + strUnit12 + GetFigures
        End Select

        conversion_back = " " & GetFigures & " "
        ' One pass collapses the double spaces left where padded pieces meet.
        conversion_back = Replace(conversion_back, "  ", " ")
        Return conversion_back
    End Function
End Class
