Module ModScript
    Public arrCode() As String
    Public arrIF() As String
    Public arrIFscript() As String
    ''' <summary>
    ''' Read by the five-argument InsertItemInArray: "Then" inserts after the first matching line,
    ''' "Else" inserts only after a match preceded by "else" and then "}", and any other value
    ''' inserts nothing.
    ''' </summary>
    Public strThenElseScript As String
    Public strThenElse As String
    ''' <summary>
    ''' The four-argument _GenerateJavaStatementScript reads Length on this array, so it must
    ''' already exist before the first call.
    ''' </summary>
    Public arrScript() As String

    ''' <summary>
    ''' Inserts pstrItem after every line equal to pstrAfterItem. For example, {"a","x","b","x"}
    ''' with "x" and "y" becomes {"a","x","y","b","x","y"}. An empty array is returned unchanged.
    ''' </summary>
    Public Sub InsertItemInArray(ByRef pArr() As String, ByVal pstrAfterItem As String, ByVal pstrItem As String)
        Try
            Dim i As Integer
            Dim k As Integer
            ' Walking back from the end, each insert shifts only lines already checked.
            For i = pArr.Length - 1 To 0 Step -1
                If pArr(i) = pstrAfterItem Then
                    ' The new upper bound equals the old length, so exactly one slot is added at
                    ' the end.
                    ReDim Preserve pArr(pArr.Length)
                    For k = pArr.Length - 1 To i + 1 Step -1
                        pArr(k) = pArr(k - 1)
                    Next
                    pArr(i + 1) = pstrItem
                End If
            Next i
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Maps a form-control property to a DOM property and inserts three script lines after the
    ''' first qualifying line equal to pstrAfterItem. The value is concatenated as is, without
    ''' quotes.
    ''' </summary>
    Public Sub InsertItemInArray(ByRef pArr() As String, ByVal pstrControlName As String, ByVal pstrAfterItem As String, ByVal pstrControlProperty As String, ByVal pstrValue As String)
        Try
            Dim i As Integer
            Dim k As Integer
            Select Case pstrControlProperty
                Case "Enabled"
                    pstrControlProperty = "disabled"
                    ' Only the exact text "True" yields "false"; every other value, including
                    ' "False" or "true", yields "true".
                    pstrValue = IIf(pstrValue = "True", "false", "true")
                Case "Text"
                    pstrControlProperty = "value"
                Case "Checked"
                    pstrControlProperty = LCase(pstrControlProperty)
                    pstrValue = LCase(pstrValue)
            End Select
            For i = 0 To pArr.Length - 1
                If pArr(i) = pstrAfterItem Then
                    If strThenElseScript = "Else" Then
                        ' The i > 1 test keeps both look-back indexes in range; a match without
                        ' this "}" "else" pair is skipped and the search continues.
                        If i > 1 AndAlso pArr(i - 1) = "else" AndAlso pArr(i - 2) = "}" Then
                            ' Raising the upper bound by two adds three slots for the declaration,
                            ' lookup and assignment lines.
                            ReDim Preserve pArr(pArr.Length + 2)
                            ' Each pass rewrites three overlapping slots, but because k descends,
                            ' every slot ends up holding the value from three places earlier.
                            For k = pArr.Length - 1 To i + 3 Step -1
                                pArr(k) = pArr(k - 3)
                                pArr(k - 1) = pArr(k - 4)
                                pArr(k - 2) = pArr(k - 5)
                            Next k
                            pArr(i + 1) = "    var J" & pstrControlName & ";"
                            pArr(i + 2) = "    J" & pstrControlName & "=document.getElementById(""" & pstrControlName & """);"
                            pArr(i + 3) = "    J" & pstrControlName & "." & pstrControlProperty & "=" & pstrValue & ";"
                            Exit Sub
                        End If
                    ElseIf strThenElseScript = "Then" Then
                        ReDim Preserve pArr(pArr.Length + 2)
                        For k = pArr.Length - 1 To i + 3 Step -1
                            pArr(k) = pArr(k - 3)
                            pArr(k - 1) = pArr(k - 4)
                            pArr(k - 2) = pArr(k - 5)
                        Next k
                        pArr(i + 1) = "    var J" & pstrControlName & ";"
                        pArr(i + 2) = "    J" & pstrControlName & "=document.getElementById(""" & pstrControlName & """);"
                        pArr(i + 3) = "    J" & pstrControlName & "." & pstrControlProperty & "=" & pstrValue & ";"

                        Exit Sub
                    End If
                End If
            Next i
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Appends every line of pArrSecond, prefixed with five spaces, to pArrMain. A Nothing pArrMain
    ''' becomes an indented copy instead.
    ''' </summary>
    Public Sub MergeTwoArrays(ByRef pArrMain() As String, ByVal pArrSecond() As String)
        Try
            Dim i As Integer
            Dim iStart As Integer
            If Not pArrMain Is Nothing Then
                iStart = pArrMain.Length
                ' For example, a main length of 2 and a second length of 3 give upper bound 4;
                ' positions 2 to 4 then read second(0) to second(2).
                ReDim Preserve pArrMain(pArrMain.Length + pArrSecond.Length - 1)
            Else
                iStart = 0
                ReDim Preserve pArrMain(pArrSecond.Length - 1)
            End If

            For i = iStart To pArrMain.Length - 1
                pArrMain(i) = "     " & pArrSecond(i - iStart)
            Next i

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Appends a declaration, a getElementById lookup and an assignment for the control to the
    ''' shared arrScript. The mapping switches on pstrProperty.
    ''' </summary>
    Public Sub _GenerateJavaStatementScript(ByVal strControlName As String, ByVal strControlProperty As String, ByVal strValue As String, ByRef pstrProperty As String)
        ' Other property names pass through unchanged.
        Dim strProperty As String = pstrProperty
        Try
            Select Case pstrProperty
                Case "Enabled"
                    strProperty = "disabled"
                    strValue = IIf(strValue = "True", "false", "true")
                Case "Text"
                    strProperty = "value"
                Case "Checked"
                    strProperty = LCase(pstrProperty)
                    strValue = LCase(strValue)
            End Select
            ' The new slots are Length-3 to Length-1 of the grown array, which the next three
            ' lines fill in order.
            ReDim Preserve arrScript(arrScript.Length + 2)
            arrScript(arrScript.Length - 3) = "    var J" & strControlName & ";"
            arrScript(arrScript.Length - 2) = "    J" & strControlName & "=document.getElementById(""" & strControlName & """);"
            arrScript(arrScript.Length - 1) = "    J" & strControlName & "." & strProperty & "=" & strValue & ";"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Appends four lines to arrSC: a declaration, a lookup, an if-test comparing the mapped
    ''' property with the value, and an opening brace. The closing brace is left to the caller.
    ''' </summary>
    Public Sub _GenerateJavaStatementScript(ByVal strControlName As String, ByVal strControlProperty As String, ByVal strValue As String, ByRef arrSC() As String, ByVal strOperation As String)
        Try
            If IsNothing(arrSC) Then
                ' An upper bound of 3 gives the four slots needed, and the else branch likewise
                ' grows by four.
                ReDim Preserve arrSC(3)
            Else
                ReDim Preserve arrSC(arrSC.Length + 3)
            End If

            ' Any operator other than "<>" becomes "==".
            strOperation = IIf(strOperation = "<>", "!=", "==")

            Select Case strControlProperty
                Case "Enabled"
                    strControlProperty = "disabled"
                    ' "True" becomes "false". Text that CBool cannot convert throws, and the catch
                    ' rethrows it.
                    strValue = LCase(Not CBool(strValue))
                Case "Text"
                    strControlProperty = "value"
                Case "Checked"
                    strControlProperty = LCase(strControlProperty)
                    strValue = LCase(strValue)
            End Select

            arrSC(arrSC.Length - 4) = "var J" & strControlName & ";"
            arrSC(arrSC.Length - 3) = "J" & strControlName & "=document.getElementById(""" & strControlName & """);"
            arrSC(arrSC.Length - 2) = "J" & strControlName & "." & strControlProperty & strOperation & strValue
            arrSC(arrSC.Length - 2) = "if(" & arrSC(arrSC.Length - 2) & ")"
            arrSC(arrSC.Length - 1) = "{"
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Module
