' Builds the text of a small web data-entry setup from what the user entered on this form: a MySQL
' table script, two variants of an HTML entry form that posts to ekleform.php, and an .htaccess
' line. Field names come from the first cell of each DG1_ALANLAR row, the table name from
' TB2_TABLO_ADI and the optional key column from TB4_PRIMARY_KEY. SB_MYSQL_SQL and SB_INDEX_HTML
' both turn spaces into underscores, so the posted input names match the column names. The only
' state the methods share is the form's controls, so they can be called in any order.
' FN_DOSYA_ADI_DUZELT works on its own, reducing any string to ASCII letters, digits and
' underscores.
Partial Public Class MYSQL
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Maps Turkish letters to ASCII, backslash and space to underscore and comma to dot, then
    ''' drops every character missing from HARFLER_STR, which also drops those dots. For example,
    ''' "Çay Ürün, 2" becomes "Cay_Urun,_2", then "Cay_Urun._2", and finally "Cay_Urun_2".
    ''' </summary>
    Function FN_DOSYA_ADI_DUZELT(T1)


        If T1 Is Nothing Then Return ""
        If T1 = "" Then Return ""
        Dim TOPLAM_DOSYA_UZUNLUGU As Integer = 250

        T1 = Replace(T1, "Ğ", "G")
        T1 = Replace(T1, "Ü", "U")
        T1 = Replace(T1, "Ş", "S")
        T1 = Replace(T1, "İ", "I")
        T1 = Replace(T1, "Ö", "O")
        T1 = Replace(T1, "Ç", "C")

        T1 = Replace(T1, "ğ", "g")
        T1 = Replace(T1, "ü", "u")
        T1 = Replace(T1, "ş", "s")
        T1 = Replace(T1, "ı", "i")
        T1 = Replace(T1, "ö", "o")
        T1 = Replace(T1, "ç", "c")


        T1 = Replace(T1, "\", "_")
        T1 = Replace(T1, " ", "_")
        T1 = Replace(T1, ",", ".")

        Dim HARFLER_STR As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ_abcdefghijklmnopqrstuvwxyz"
        ' For Each walks the string as it was when the loop began, and Replace removes every copy
        ' of c at once, so a repeated character is handled by its first hit.
        For Each c As Char In T1

            If InStr(HARFLER_STR, c) = 0 Then
                T1 = Replace(T1, c, "")
            End If

        Next
        If T1 = "" Then Return ""


        ' Strips leading digits and underscores, so "12_abc_" becomes "abc_". Each pass checks for
        ' an empty result before Mid reads the next first character.
        Do While InStr("0123456789_", Mid(T1, 1, 1)) > 0
            T1 = Mid(T1, 2, Len(T1))
            If T1 = "" Then Return ""
        Loop

        ' Strips trailing underscores, so "abc_" ends as "abc".
        Do While InStr("_", Mid(T1, Len(T1), 1)) > 0
            T1 = Mid(T1, 1, Len(T1) - 1)
            If T1 = "" Then Return ""
        Loop
        ' Mid caps the result at 250 characters and returns shorter strings whole.
        Return Mid(T1, 1, TOPLAM_DOSYA_UZUNLUGU)
    End Function


    Function SB_MYSQL_HTACCESS() As String


        Dim SB As New System.Text.StringBuilder


        ' This turns off directory listings for folders that have no index file.
        SB.AppendLine("Options -Indexes")


        Dim SONUC As String
        SONUC = SB.ToString
        Return SONUC


    End Function


    ''' <summary>
    ''' Each grid row becomes a VARCHAR(50) column, and a ZAMAN column is always added last. For
    ''' rows "AD SOYAD" and "TEL" with key "TEL", this gives `AD_SOYAD`, `TEL`, `ZAMAN` and PRIMARY
    ''' KEY (`TEL`).
    ''' </summary>
    Function SB_MYSQL_SQL() As String

        Dim LISTE1 As New ArrayList


        For Each ROW1 As DataGridViewRow In DG1_ALANLAR.Rows
            LISTE1.Add(Replace(ROW1.Cells(0).Value, " ", "_"))
        Next

        Dim SB As New System.Text.StringBuilder
        Dim LISTE_SATIRLAR As New ArrayList

        ' The drop runs before the create, so running the script again replaces the table and any
        ' rows it held.
        SB.AppendLine("DROP TABLE IF EXISTS `" & TB2_TABLO_ADI.Text & "`;")
        SB.AppendLine("CREATE TABLE `" & TB2_TABLO_ADI.Text & "` (")


        Dim SATIR As Object
        For Each SATIR In LISTE1

            SB.AppendLine("`" & SATIR & "` VARCHAR(50) ,")

        Next

        ' ZAMAN takes a trailing comma only when the PRIMARY KEY clause follows it, because the
        ' column list may not end with a comma.
        If TB4_PRIMARY_KEY.Text <> "" Then

            SB.AppendLine("`ZAMAN` VARCHAR(255),")

            SB.AppendLine("PRIMARY KEY (`" & TB4_PRIMARY_KEY.Text & "`)")

        Else

            SB.AppendLine("`ZAMAN` VARCHAR(255)")

        End If

        SB.AppendLine(") ENGINE=myisam DEFAULT CHARSET=utf8;")
        SB.AppendLine("SET autocommit=1;")
        Dim SONUC As String
        SONUC = SB.ToString
        Return SONUC
    End Function
    ''' <summary>
    ''' Lays the fields out in a table, one row each, showing the label with underscores as spaces
    ''' and naming each input after the underscored column.
    ''' </summary>
    Function SB_INDEX_HTML() As String

        Dim LISTE1 As New ArrayList
        For Each ROW1 As DataGridViewRow In DG1_ALANLAR.Rows
            LISTE1.Add(Replace(ROW1.Cells(0).Value, " ", "_"))
        Next

        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<!doctype html>")
        SB.AppendLine("<html lang=""tr"">")
        SB.AppendLine("<head> <meta charset=""UTF-8""> </head>")
        SB.AppendLine("")
        SB.AppendLine("<body>")

        ' The email function steps through s1 two characters at a time, replacing the character at
        ' each even index with the one after it, then removes spaces and backslashes and
        ' lowercases the value.
        SB.AppendLine("<script>")
        SB.AppendLine("function email(ben){")
        SB.AppendLine("var s1 = ""ĞgğgÜuüuŞsşsıiÖoöoÇcçc/ + , * # ""; ")
        SB.AppendLine("for (var i = 0; i < s1.length; i+=2)")
        SB.AppendLine("ben.value=ben.value.split(s1.charAt(i)).join(s1.charAt(i+1));")
        SB.AppendLine("ben.value=ben.value.split("" "").join("""");")
        SB.AppendLine("ben.value=ben.value.split(""\\"").join("""");")
        SB.AppendLine("ben.value=ben.value.toLowerCase();")
        SB.AppendLine("}")

        ' Swapping i for İ before toUpperCase makes dotted i become İ, following Turkish casing,
        ' rather than plain I.
        SB.AppendLine("function ucase(ben){")
        SB.AppendLine("ben.value=ben.value.split(""i"").join(""İ"");")
        SB.AppendLine("ben.value=ben.value.split(""ı"").join(""I"");")
        SB.AppendLine("ben.value=ben.value.toUpperCase();")
        SB.AppendLine("}")


        ' Returning false from onsubmit cancels the post when the user declines the confirm
        ' dialog.
        SB.AppendLine("function kaydet(){")
        SB.AppendLine("//onsubmit=""return kaydet()""")
        SB.AppendLine("cevap=confirm(""KAYIT YAPILACAKTIR..."");")
        SB.AppendLine("if (cevap==false) return false;")
        SB.AppendLine("return true;")
        SB.AppendLine("}")

        SB.AppendLine("</script>")

        SB.AppendLine("<form method='post' name='dosya' id='dosya' action='ekleform.php' onsubmit=""return kaydet()"">")
        SB.AppendLine(" <table border='1' width='100%' cellspacing='0'bordercolor='0'>")

        Dim SATIR As Object
        For Each SATIR In LISTE1
            SB.AppendLine("<tr>")
            SB.AppendLine("<td>" & Replace(SATIR, "_", " ") & "</td>")

            SB.AppendLine( _
"<td><input size=""100"" type=""text"" name=""" & SATIR & """maxlength=""100""  _
                 onblur=ucase(this)><br>" & "</td>")

        Next
        SB.AppendLine("</table>")
        SB.AppendLine("<center><br>")
        SB.AppendLine("<input type=""submit"" value=""KAYDET"" name=""B1"">")
        SB.AppendLine("</form></body></html>")

        Dim SONUC As String
        SONUC = SB.ToString
        Return SONUC

    End Function
    ''' <summary>
    ''' Gives a plainer layout, with one label and input per line and maxlength 50 to match
    ''' VARCHAR(50). Input names are the raw cell values here, with no space-to-underscore step.
    ''' </summary>
    Function SB_INDEX_HTML2() As String

        Dim LISTE1 As New ArrayList
        For Each ROW1 As DataGridViewRow In DG1_ALANLAR.Rows
            LISTE1.Add(ROW1.Cells(0).Value)
        Next

        Dim SB As New System.Text.StringBuilder

        SB.AppendLine("<!doctype html>")
        SB.AppendLine("<html lang=""tr"">")
        SB.AppendLine("<head> <meta charset=""UTF-8""> </head>")
        SB.AppendLine("")
        SB.AppendLine("<body>")

        SB.AppendLine("<script>")
        SB.AppendLine("function ucase(ben){")
        SB.AppendLine("ben.value=ben.value.split(""i"").join(""İ"");")
        SB.AppendLine("ben.value=ben.value.split(""ı"").join(""I"");")
        SB.AppendLine("ben.value=ben.value.toUpperCase();")
        SB.AppendLine("}")


        SB.AppendLine("function kaydet(){")
        SB.AppendLine("//onsubmit=""return kaydet()""")
        SB.AppendLine("cevap=confirm(""KAYIT YAPILACAKTIR..."");")
        SB.AppendLine("if (cevap==false) return false;")
        SB.AppendLine("return true;")
        SB.AppendLine("}")

        SB.AppendLine("</script>")

        SB.AppendLine("<form method='post' name='dosya' id='dosya' action='ekleform.php' onsubmit=""return kaydet()"">")
        Dim SATIR As Object
        For Each SATIR In LISTE1
            ' The label shows underscores as spaces, while the name attribute keeps the value
            ' unchanged.
            SB.AppendLine(Replace(SATIR, "_", " ") & "<input type=""text"" name=""" & SATIR & """maxlength=""50"" Style = ""width:400px"" onblur=ucase(this)><br>")
        Next

        SB.AppendLine("<center><br>")
        SB.AppendLine("<input type=""submit"" value=""KAYDET"" name=""B1"">")
        SB.AppendLine("</form></body></html>")

        Dim SONUC As String
        SONUC = SB.ToString
        Return SONUC

    End Function


End Class
