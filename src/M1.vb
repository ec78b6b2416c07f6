''' <summary>
''' Debug-printing and in-place ascending sort helpers for VB Collections; DG recurses into nested
''' Collection or ArrayList items.
''' </summary>
Module M1
    Public Sub DG(D1)
        For Each K In D1
            If TypeName(K) = "Collection" Or TypeName(K) = "ArrayList" Then DG(K) Else Debug.Write(K & "|")
        Next
        Debug.WriteLine("")
    End Sub
    Public Sub SIRALA_COLLECTION(ByVal deger As Collection)
        For i = 1 To deger.Count - 1
            Dim P1 = i + 1
            For J = P1 To deger.Count
                If deger(J) < deger(i) Then
                    ' Inserting before i shifts item J to J+1, which is then removed; e.g. {3,1,2}
                    ' becomes {1,3,2}, then {1,2,3}.
                    deger.Add(deger(J), before:=i)
                    deger.Remove(J + 1)
                End If
            Next
        Next
    End Sub
    Public Sub SIRALA_COLLECTION_ARRAY(ByVal deger As Collection, Optional S1 As Integer = 0)
        For i = 1 To deger.Count - 1
            Dim P1 = i + 1
            For J = P1 To deger.Count
                ' Items are ordered only by their element S1.
                If deger(J)(S1) < deger(i)(S1) Then
                    deger.Add(deger(J), before:=i)
                    deger.Remove(J + 1)
                End If
            Next
        Next
    End Sub

End Module
