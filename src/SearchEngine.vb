' Evaluates a boolean search string. DoSearch pads parentheses and splits the text into tokens.
' ParseSearchString reorders those tokens into postfix order with an operator stack. DoSearch then
' walks the postfix queue: each term becomes an SQLSearch pushed on a stack, and each AND, OR or
' NOT folds the top result into the one beneath it. WDSObject is handed to every SQLSearch, so it
' is set before DoSearch runs. Any failure is logged and yields Nothing.
Imports System.Text

Public Class SearchEngine

    Private searchObj As Search
    Private tableName As String = "Contacts"
    Private SearchItems As SearchItemCollection
    Private userName As String

    ''' <summary>
    ''' The caller's Search and item collection are kept by reference, and the user name comes from
    ''' the search's Originator.
    ''' </summary>
    Public Sub New(ByVal scr As Search, ByRef items As SearchItemCollection)
        searchObj = scr
        SearchItems = items
        userName = scr.Originator
    End Sub

    Private remoteObj As WDS1
    Public Property WDSObject() As WDS1
        Get
            Return remoteObj
        End Get
        Set(ByVal Value As WDS1)
            remoteObj = Value
        End Set
    End Property

    Public Function DoSearch() As DataTable

        Dim tokenList As Queue

        ' An empty or all-space search string returns Nothing without parsing.
        If searchObj.SearchString.Trim = "" Then Return Nothing

        ' split the search string into tokens and operators
        Try

            ' Fiddle with the search string because I'm too lazy to parse '(' and ')'
            Dim temp As String = searchObj.SearchString.Replace("(", " ( ")
            temp = temp.Replace(")", " ) ")

            ' And split on spaces into a token array.
            Dim tokens() As String = {" "}
            ' Only spaces separate tokens, and empty entries from repeated spaces are dropped.
            Dim tempArray() As String = temp.Split(tokens, StringSplitOptions.RemoveEmptyEntries)
            Dim debugstr As New StringBuilder

            tokenList = ParseSearchString(tempArray)

            ' Nothing means unbalanced parentheses or a parse error.
            If tokenList Is Nothing Then

                Return Nothing

            End If

            Dim SearchStack As New Stack
            Dim token As String

            While tokenList.Count > 0

                token = tokenList.Dequeue()


                Select Case token.Trim.ToUpper

                    Case "OR"

                        ' An operator with fewer than two results on the stack is skipped, leaving
                        ' the stack as it was.
                        If SearchStack.Count < 2 Then Exit Select

                        Dim top As SQLSearch = SearchStack.Pop
                        Dim below As SQLSearch = SearchStack.Peek
                        ' The merged result stays in the lower entry, which remains on the stack,
                        ' and the popped entry is discarded. The same pattern holds for AND and
                        ' NOT.
                        below.MergeOR(top.DataTable)

                    Case "AND"

                        If SearchStack.Count < 2 Then Exit Select

                        Dim top As SQLSearch = SearchStack.Pop
                        Dim below As SQLSearch = SearchStack.Peek
                        below.MergeAND(top.DataTable)

                    Case "NOT"

                        If SearchStack.Count < 2 Then Exit Select

                        Dim top As SQLSearch = SearchStack.Pop
                        Dim below As SQLSearch = SearchStack.Peek
                        ' NOT works as a binary operator here. "a NOT b" merges b's table into a's
                        ' through MergeNOT.
                        below.MergeNOT(top.DataTable)

                    Case Else

                        ' Anything that is not an operator is a term. Its SQLSearch also sees the
                        ' current stack.
                        Dim S As New SQLSearch(remoteObj, searchObj, SearchItems)

                        S.Search(SearchStack, token)
                        SearchStack.Push(S)

                End Select

            End While

            ' The answer is the top entry's table. An input of only operators leaves the stack
            ' empty, so Peek throws and the catch returns Nothing.
            Return CType(SearchStack.Peek, SQLSearch).DataTable

        Catch ex As Exception

            RRdata.EventLog1.WriteEntry("SearchEngine DoSearch error: " & ex.ToString)
            Return Nothing

        End Try

    End Function

    ' -------------------------------------------------------------------------
    '  Perform Boolean logic here.
    ' -------------------------------------------------------------------------
    Private Function ParseSearchString(ByVal tokenList() As String) As Queue

        Dim Stack As New Stack()  ' Used for keeping track of operators.
        Dim Queue As New Queue()  ' The converted tokens into postfix order

        Try

            For Each token As String In tokenList

                If token = "(" Then

                    Stack.Push("(")

                ElseIf token = ")" Then

                    ' Pop the stack until we find an open parenthesis
                    While Stack.Count > 0

                        ' Operators are moved to the output until the matching "(". Continue For
                        ' then drops the "(" and moves to the next token.
                        Dim x As String = Stack.Pop

                        If x = "(" Then

                            Continue For

                        Else

                            Queue.Enqueue(x)
                            Continue While

                        End If

                    End While

                    ' The stack ran out without a "(", so a ")" had no opening partner.
                    Return Nothing

                ElseIf token.ToUpper = "AND" Or token.ToUpper = "OR" Or token.ToUpper = "NOT" Then

                    ' AND, OR and NOT count as operators in any case, as in DoSearch; anything
                    ' else is queued as a term.
                    If Stack.Count > 0 Then

                        ' At most one pending operator is emitted before the new one is pushed.
                        ' All three share one precedence and group left to right: "a OR b AND c"
                        ' becomes a b OR c AND.
                        If Stack.Peek = "AND" Or Stack.Peek = "OR" Or Stack.Peek = "NOT" Then

                            Queue.Enqueue(Stack.Pop)

                        End If

                    End If

                    ' Operators are stored in upper case so the comparisons here and in DoSearch
                    ' match.
                    Stack.Push(token.ToUpper)

                Else

                    ' Terms keep their original case.
                    Queue.Enqueue(token)

                End If
            Next

            ' Clean out the stack.
            While Stack.Count > 0

                Dim x As String = Stack.Pop

                If x = "(" Or x = ")" Then

                    ' A "(" left on the stack was never closed.
                    Return Nothing

                Else

                    Queue.Enqueue(x)
                    Continue While

                End If

            End While

            Return Queue

        Catch ex As Exception

            RRdata.EventLog1.WriteEntry("ParseSearchString " & ex.ToString)
            Return Nothing

        End Try

    End Function

End Class
