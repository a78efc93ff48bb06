Imports System.Text.RegularExpressions
Public Class CSVregExpClass
    Shared Sub Test()
        Dim Lines() As String

        'The first part is just to show that it works. 
        'Also showing how to call the routine...

        Lines = CSVregExpClass.DecodeCSV("")

        Lines = CSVregExpClass.DecodeCSV("1,2,3")
        'Returns an array of size 3 containing "1","2","3"

        Lines = CSVregExpClass.DecodeCSV("1")
        'Returns an array of size 1 containing "1"

        Lines = CSVregExpClass.DecodeCSV("1 ")
        'Returns an array of size 1 containing "1 "

        Lines = CSVregExpClass.DecodeCSV("1,""2"",3")
        'Returns an array of size 3 containing "1","2","3"

        Lines = CSVregExpClass.DecodeCSV("1,""23"",3")
        'Returns an array of size 3 containing "1","23","3"

        Lines = CSVregExpClass.DecodeCSV("1,""23"",3")
        'Returns an array of size 3 containing "1","23","3"

        Lines = CSVregExpClass.DecodeCSV("12, asd, fsdfsdf, ""inquotes""")

        Lines = CSVregExpClass.DecodeCSV("12,asd,""inquotes""")

        Lines = CSVregExpClass.DecodeCSV("12, asd, ""inquotes""")
        'Returns an array of size 3

        Lines = CSVregExpClass.DecodeCSV("12 , asd , ""inquotes""")
        'Returns an array of size 3

        Lines = CSVregExpClass.DecodeCSV("12, asd, fsdfsdf, """"""Hello """"world"""" """)

        Lines = CSVregExpClass.DecodeCSV("pony, and, trap")

        Lines = CSVregExpClass.DecodeCSV("   yeah! ,,,,,,,,,,,man!!,,,,,,,,,,   ")
    End Sub


    Public Shared Function DecodeCSV(ByVal strLine As String, Optional ByVal bolTrim As Boolean = False) As String()
        Dim res As Match
        Dim temp As String

        'Create a match string. Regex is sometimes rather hard to read only by looking at the code. 
        'But most of the time it is worth the trouble.
        'Unfortunately, there is some limitations, that requires a little trick with String.replace...

        temp = "^"

        'This first section is used to handle the first item of the Row. We check
        ' "value string in quotes"
        '   or ("value without commas") 
        'once only.
        temp += "(?:""(?<value>(?:""""|[^""\f\r])*)""|(?<value>[^,\f\r""]*))"
        'Notice the group<value>

        'Then "match a coma" followed by same checks. But now: "zero or more"
        temp += "(?:,(?:[ \t]*""(?<value>(?:""""|[^""\f\r])*)""|(?<value>[^,\f\r""]*)))*"
        'Notice the (?:, that says that there will not be a group here.

        'End of match...
        temp += "$"

        ' The pattern is anchored at both ends. An unquoted field containing a quote, or a line
        ' containing \f or \r, fails the match and throws below.
        res = Regex.Match(strLine, temp)

        If res.Success Then
            Dim valueGroup As Group
            Dim out As Integer
            Dim t As Integer
            Dim values() As String

            'The script is only one match (which results in a group) for each line

            valueGroup = res.Groups("value")

            out = valueGroup.Captures.Count

            ' A successful match always captures the first item, even an empty one, so out is at
            ' least 1. An empty line gives one empty string.
            ReDim values(out - 1)

            For t = 0 To valueGroup.Captures.Count - 1
                Dim cap As Capture

                'Get each captured match.
                cap = valueGroup.Captures(t)
                values(t) = cap.Value

                ' Doubled quotes inside a quoted field become one quote. Unquoted fields keep
                ' their spaces, but blanks before an opening quote after a comma are dropped. "12,
                ' asd, ""inquotes""" gives "12", " asd", "inquotes".
                values(t) = values(t).Replace("""""", """")

                If bolTrim Then
                    values(t) = Trim(values(t))
                End If
            Next
            DecodeCSV = values
        Else
            Throw New ApplicationException("Bad CSV line: " & strLine)
        End If

    End Function

End Class
