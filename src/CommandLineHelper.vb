Class CommandLineHelper
    ''' <summary>
    ''' Splits only at spaces outside double quotes, so tabs never split. Runs of spaces give no
    ''' empty entries, and blank input gives an empty array. An unmatched quote keeps the rest of
    ''' the line as one argument.
    ''' </summary>
    Public Shared Function CreateArgs(commandLine As String) As String()
        ' argv not so argv ... 
        ' Some string manipulation to accomodate spaces in filenames and foldernames
        ' like "C:\Documents and Settings\user.name\test.txt"

        ' An array to hold the return values
        Dim argv As String()


        ' A string builder to manipulate the input string
        Dim cmdLine As Text.StringBuilder = New Text.StringBuilder(commandLine)

        ' A marker flag
        Dim markerFlag As Boolean = False

        ' Loop thru all chars of input string
        For index As Integer = 0 To cmdLine.Length - 1

            ' If a double quote is found mark the start and end of a filename
            If cmdLine.Chars(index).Equals(""""c) Then
                ' toggle our marker flag
                markerFlag = Not markerFlag
            End If


            ' If a space is found and we are not in the midst of marking a filename
            ' then put a temporary marker in
            If cmdLine.Chars(index).Equals(" "c) AndAlso Not markerFlag Then

                ' Put a oh let's say a \n char as a temp marker
                cmdLine.Chars(index) = ControlChars.Lf
            End If

        Next

        ' Split the ouput of the marked string at the \n char
        argv = cmdLine.ToString.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)

        ' Go thru the array of strings and fix the double quotes
        For index As Integer = 0 To argv.Length - 1
            ' Quotes are stripped only after splitting, because the split needs them to find where
            ' quoted paths start and end.
            argv(index) = ClearQuotes(argv(index))
        Next


        ' Return the string array
        Return argv

    End Function

    Private Shared Function ClearQuotes(stringWithQuotes As String) As String

        ' Removes single double quotes and turns double quotes that are repeated twice
        ' into single double quotes, as "" is put by the user to identify the " sign in the 
        ' file/foldername


        Dim firstQuote As Integer = stringWithQuotes.IndexOf(ControlChars.Quote)

        If firstQuote = -1 Then Return stringWithQuotes

        Dim str As Text.StringBuilder = New Text.StringBuilder(stringWithQuotes)

        Dim i As Integer = firstQuote
        While i < str.Length

            If str.Chars(i).Equals(ControlChars.Quote) Then

                ' A doubled quote keeps one quote, so ab""c becomes ab"c. A lone quote is dropped,
                ' so "a b" becomes a b.
                If i <> str.Length - 1 AndAlso str.Chars(i + 1).Equals(ControlChars.Quote) Then

                    ' Do a +1 skip on the next char when next char is a double quote
                    ' but not at the end of the string
                    i += 1
                End If

                ' Remove single double quotes and double quotes within the string
                str.Remove(i, 1)
                i -= 1

            End If

            ' After a Remove, i was set one lower, so this moves it back to the removed spot, where
            ' the next char now sits.
            i += 1
        End While

        Return str.ToString
    End Function
End Class
