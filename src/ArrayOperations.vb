''' <summary>
''' Treats a String array that may be Nothing as a growable list by building replacement arrays and
''' handing them back through ByRef parameters. It also stores such a list as one separator-joined
''' string in the application's AppsBlocked setting and reads it back from there. deleteElement
''' repeatedly calls DeleteElementAt, and AddElement calls ElementExist when duplicates are to be
''' avoided. Exceptions are shown through Msg.ShowCriticalMessage with a code string and then
''' swallowed.
''' </summary>
Public Class ArrayOperations

    ''' <summary>
    ''' deletes element at a specifed position from SINGLE DIMENSIONAL array
    ''' </summary>
    ''' <param name="Arr"> Array to work on</param>
    ''' <param name="Position">Position of element to delete</param>
    Public Shared Sub DeleteElementAt(ByRef Arr() As String, ByVal Position As Integer)
        Try
            Dim I As Integer

            If Arr Is Nothing Then Exit Sub
            ' A position outside the array leaves it unchanged instead of raising.
            If Position < 0 Or Position > Arr.Length - 1 Then Exit Sub
            If Arr.Length = 1 Then
                ' Removing the only element leaves Nothing rather than an empty array, so callers
                ' must check for Nothing.
                Arr = Nothing
                Exit Sub
            End If
            If Arr.Length = 2 Then
                Dim NewArr(0) As String
                ' (Position + 1) Mod 2 picks the other slot: Position 0 keeps Arr(1), and Position
                ' 1 keeps Arr(0).
                NewArr(0) = Arr((Position + 1) Mod 2)
                Arr = NewArr
                Exit Sub
            End If
            ' Tmp has one slot fewer than Arr; earlier elements copy straight across and later
            ' ones shift down by one, so {a,b,c,d} with Position 1 becomes {a,c,d}.
            Dim Tmp((Arr.Length - 2)) As String
            For I = 0 To Position - 1
                Tmp(I) = Arr(I)
            Next I
            For I = Position To Arr.Length - 2
                Tmp(I) = Arr(I + 1)
            Next I
            Arr = Tmp
        Catch ex As Exception
            Msg.ShowCriticalMessage("ARR-343434-", ex)
        End Try
    End Sub

    ''' <summary>
    ''' checks if a certain element exists
    ''' </summary>
    Public Shared Function ElementExist(ByRef Arr() As String, ByVal Element As String) As Boolean

        Try
            Dim I As Integer
            If Arr Is Nothing Then Return False
            For I = 0 To Arr.Length - 1
                ' Under VB's = operator, Nothing and "" compare equal.
                If Arr(I) = Element Then
                    Return True
                End If
            Next I

            Return False

        Catch ex As Exception
            Msg.ShowCriticalMessage("ARR655-", ex)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' deletes a specific element from array
    ''' </summary>
    ''' <param name="Arr">Array to work on</param>
    ''' <param name="Element">Element to be deleted</param>
    Public Shared Function deleteElement(ByRef Arr() As String, ByVal Element As String) As String()

        Try
            Dim I As Integer
            ' Leaving without a value returns Nothing.
            If Arr Is Nothing Then Exit Function
            ' Walking backward keeps unvisited indexes valid while DeleteElementAt shrinks the
            ' array; {a,b,a} with "a" becomes {b}, and removing every element leaves Nothing.
            For I = Arr.Length - 1 To 0 Step -1
                If Arr(I) = Element Then
                    DeleteElementAt(Arr, I)
                End If
            Next I
            Return Arr

        Catch ex As Exception
            Msg.ShowCriticalMessage("ARR7766-", ex)

            Return Nothing

        End Try
    End Function

    ''' <summary>
    ''' Adds element to array 
    ''' </summary>
    Public Shared Function AddElement(ByRef Arr() As String, ByVal Element As String, Optional ByVal AvoidDuplicates As Boolean = False) As String()
        Try
            ' Nothing and empty input both become a one-element array, so no duplicate check is
            ' needed there.
            If Arr Is Nothing Then
                Dim NewArr As String()
                ReDim NewArr(0)
                Arr = NewArr
                NewArr(0) = Element
                Return Arr

            End If

            If Arr.Length = 0 Then
                Dim NewArr As String()
                ReDim NewArr(0)

                NewArr(0) = Element
                Arr = NewArr
                Return Arr

            End If

            If AvoidDuplicates Then
                If ElementExist(Arr, Element) Then
                    Return Arr
                End If
            End If

            If Arr.Length = 1 Then
                Dim NewArr(1) As String
                NewArr(0) = Arr(0)
                NewArr(1) = Element
                Arr = NewArr
                Return Arr
            End If

            ' The new upper bound equals the old length, which adds exactly one slot: a length of
            ' 3 grows to 4, and Element goes into index 3.
            ReDim Preserve Arr(Arr.Length)
            Arr(Arr.Length - 1) = Element
            Return Arr

        Catch ex As Exception
            Msg.ShowCriticalMessage("ARR87667-", ex)

            Return Nothing

        End Try
    End Function

    Public Shared Sub SaveToFile(ByVal Arr() As String, ByVal FileName As String, Optional ByVal Seperator As String = "|")

        Try


            Dim Result As String = ""
            Dim COUNTER As Integer = 0
            For Each R As String In Arr
                ' Blank and whitespace-only entries are skipped and not counted.
                If R.Trim = "" Then

                Else
                    Result &= R & Seperator
                    COUNTER += 1
                End If
            Next
            ' With two or more items the text after the last separator is cut, so "a|b|" becomes "a|b".
            ' A single item keeps its trailing separator.
            If Not Result = "" And COUNTER > 1 Then

                Result = Result.Substring(0, Result.LastIndexOf(Seperator))

            End If

            MyApp.My.Settings.AppsBlocked = Result
            ' Save persists the changed setting so it is there on the next run.
            MyApp.My.Settings.Save()

        Catch ex As Exception
            Msg.ShowCriticalMessage("wR45345345-", ex)

        End Try


    End Sub

    Public Shared Function ReadFromFile(ByVal FileName As String, Optional ByVal Seperator As String = "|") As String()

        Try

            ' An empty setting splits to a single "" element, and a lone item saved as "a|" reads
            ' back as {"a",""}.
            Dim arrString As String() = MyApp.My.Settings.AppsBlocked.Split(Seperator)
            Return arrString

        Catch ex As Exception
            Msg.ShowCriticalMessage("read-453454-", ex)

            Return Nothing


        End Try


    End Function


End Class
