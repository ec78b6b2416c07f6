Imports MySql.Data.MySqlClient
Imports System.Text
Imports VB = Microsoft.VisualBasic
Partial Public Class MILLCAM
    Inherits System.Windows.Forms.Form

    Public Sub COPY_NC()


        With DataGridView1
            ' Rows 0 to 2 are read unconditionally below, so fewer rows would fail on indexing.
            ' Exiting here leaves the clipboard unchanged. With exactly three rows, only the
            ' header lines are produced.
            If .Rows.Count < 3 Then
                Exit Sub
            End If
            Dim ALL_DATA_PROGRAM As New ArrayList
            Dim ONE_LINE_PROGRAM As New ArrayList
            Dim LINE_PROGRAM As New ArrayList
            Dim ALL_LINE_PARAMETER As New ArrayList
            Dim ONE_LINE_PARAMETER As New ArrayList
            Dim TEXT_PROGRAM As New StringBuilder
            Dim ROW As DataGridViewRow
            Dim ONE_CELL As DataGridViewCell

            For Each ROW In .Rows
                ' A fresh list per row is required because ALL_DATA_PROGRAM stores a reference to
                ' it. Reusing one list would make every entry the same row.
                LINE_PROGRAM = New ArrayList

                For Each ONE_CELL In ROW.Cells
                    LINE_PROGRAM.Add(ONE_CELL.Value)
                Next
                ALL_DATA_PROGRAM.Add(LINE_PROGRAM)
            Next
            ' Only the exact strings "90" and "91" produce a line. Any other value in these header
            ' rows adds nothing.
            If ALL_DATA_PROGRAM(0)(1) = "91" Then
                ONE_LINE_PROGRAM.Add("G91")
            End If
            If ALL_DATA_PROGRAM(0)(1) = "90" Then
                ONE_LINE_PROGRAM.Add("G90")
            End If
            If ALL_DATA_PROGRAM(1)(1) = "70" Then
                ONE_LINE_PROGRAM.Add("G70")
            End If
            If ALL_DATA_PROGRAM(1)(1) = "71" Then
                ONE_LINE_PROGRAM.Add("G71")
            End If

            ' The opening rapid move always carries all three axes from row 2, even blank ones,
            ' and fixes tool T1.
            ONE_LINE_PROGRAM.Add("G00 X" & ALL_DATA_PROGRAM(2)(3) & " Y" & ALL_DATA_PROGRAM(2)(4) & " Z" & ALL_DATA_PROGRAM(2)(5) & " T1")
            ' Every check below is a separate If, so one row can yield several lines. Spindle
            ' starts (M03/M04) go before that row's motion line, and the other M codes go after
            ' it.
            For i = 3 To ALL_DATA_PROGRAM.Count - 1
                If ALL_DATA_PROGRAM(i)(2) = "03" Then

                    ' The speed comes from column 9, so M column "03" with 1200 gives "M03 S1200".
                    ONE_LINE_PROGRAM.Add("M03 S" & ALL_DATA_PROGRAM(i)(9))
                End If
                If ALL_DATA_PROGRAM(i)(2) = "04" Then

                    ONE_LINE_PROGRAM.Add("M04 S" & ALL_DATA_PROGRAM(i)(9))
                End If

                ' Blank, "0" and "00" all mean a rapid move. It is written only when columns 2, 6,
                ' 7, 8 and 9 are all empty, so a row with a blank G column and only an M code
                ' yields just that M line.
                If ALL_DATA_PROGRAM(i)(1) = "" Or ALL_DATA_PROGRAM(i)(1) = "0" Or ALL_DATA_PROGRAM(i)(1) = "00" Then
                    If ALL_DATA_PROGRAM(i)(2) & ALL_DATA_PROGRAM(i)(6) & ALL_DATA_PROGRAM(i)(7) & ALL_DATA_PROGRAM(i)(8) & ALL_DATA_PROGRAM(i)(9) = "" Then
                        ONE_LINE_PROGRAM.Add("G00")

                        ' Axes whose cell is empty or only spaces are left out, so cells "5", "",
                        ' "2" give "G00 X5 Z2".
                        If Trim(ALL_DATA_PROGRAM(i)(3)) <> "" Then
                            ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " X" & ALL_DATA_PROGRAM(i)(3)
                        End If
                        If Trim(ALL_DATA_PROGRAM(i)(4)) <> "" Then
                            ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " Y" & ALL_DATA_PROGRAM(i)(4)
                        End If
                        If Trim(ALL_DATA_PROGRAM(i)(5)) <> "" Then
                            ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " Z" & ALL_DATA_PROGRAM(i)(5)
                        End If

                    End If
                End If
                If ALL_DATA_PROGRAM(i)(1) = "01" Or ALL_DATA_PROGRAM(i)(1) = "1" Then
                    ' Here an axis is dropped only when its cell is exactly empty, and F is always
                    ' appended. For example, "01", X "10", Y "", Z "-2", F "100" gives "G01 X10
                    ' Z-2 F100".
                    ONE_LINE_PROGRAM.Add("G01")
                    'BED:Y   COT:X  BERAT:Z

                    If ALL_DATA_PROGRAM(i)(3) <> "" Then
                        ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " X" & ALL_DATA_PROGRAM(i)(3)
                    End If
                    If ALL_DATA_PROGRAM(i)(4) <> "" Then
                        ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " Y" & ALL_DATA_PROGRAM(i)(4)
                    End If
                    If ALL_DATA_PROGRAM(i)(5) <> "" Then
                        ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " Z" & ALL_DATA_PROGRAM(i)(5)
                    End If

                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " F" & ALL_DATA_PROGRAM(i)(8)
                End If

                ' The drilling cycle takes only depth Z and feed F from its row.
                If ALL_DATA_PROGRAM(i)(1) = "81" Then
                    ONE_LINE_PROGRAM.Add("G81")
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " Z" & ALL_DATA_PROGRAM(i)(5)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " F" & ALL_DATA_PROGRAM(i)(8)

                End If


                ' Arcs write X, Y, I, J and F without checking for empty cells, so an empty cell
                ' leaves its letter with no value.
                If ALL_DATA_PROGRAM(i)(1) = "02" Then
                    ONE_LINE_PROGRAM.Add("G02")
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " X" & ALL_DATA_PROGRAM(i)(3)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " Y" & ALL_DATA_PROGRAM(i)(4)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " I" & ALL_DATA_PROGRAM(i)(6)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " J" & ALL_DATA_PROGRAM(i)(7)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " F" & ALL_DATA_PROGRAM(i)(8)
                End If

                If ALL_DATA_PROGRAM(i)(1) = "03" Then
                    ONE_LINE_PROGRAM.Add("G03")
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " X" & ALL_DATA_PROGRAM(i)(3)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " Y" & ALL_DATA_PROGRAM(i)(4)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " I" & ALL_DATA_PROGRAM(i)(6)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " J" & ALL_DATA_PROGRAM(i)(7)
                    ONE_LINE_PROGRAM(ONE_LINE_PROGRAM.Count - 1) &= " F" & ALL_DATA_PROGRAM(i)(8)
                End If

                ' G25 carries an S value from column 9, while G26 is written alone.
                If ALL_DATA_PROGRAM(i)(1) = "25" Then
                    ONE_LINE_PROGRAM.Add("G25 S" & ALL_DATA_PROGRAM(i)(9))
                End If
                If ALL_DATA_PROGRAM(i)(1) = "26" Then
                    ONE_LINE_PROGRAM.Add("G26")
                End If

                ' Mode changes may also appear mid-program, using the same codes as row 0.
                If ALL_DATA_PROGRAM(i)(1) = "91" Then
                    ONE_LINE_PROGRAM.Add("G91")
                End If
                If ALL_DATA_PROGRAM(i)(1) = "90" Then
                    ONE_LINE_PROGRAM.Add("G90")
                End If

                ' Stop, coolant and end codes follow any G line of the same row, in the order M05,
                ' M08, M09, M30, M02.
                If ALL_DATA_PROGRAM(i)(2) = "05" Then
                    ONE_LINE_PROGRAM.Add("M05")
                End If

                If ALL_DATA_PROGRAM(i)(2) = "08" Then
                    ONE_LINE_PROGRAM.Add("M08")
                End If
                If ALL_DATA_PROGRAM(i)(2) = "09" Then

                    ONE_LINE_PROGRAM.Add("M09")

                End If
                If ALL_DATA_PROGRAM(i)(2) = "30" Then
                    ONE_LINE_PROGRAM.Add("M30")
                End If
                If ALL_DATA_PROGRAM(i)(2) = "02" Then
                    ONE_LINE_PROGRAM.Add("M02")
                End If
            Next
            For Each LINE_TEXT In ONE_LINE_PROGRAM
                TEXT_PROGRAM.AppendLine(LINE_TEXT)

            Next
            ' The whole program is placed on the clipboard as one text block, one G-code line per
            ' text line.
            Clipboard.SetText(TEXT_PROGRAM.ToString)

        End With


    End Sub



End Class
