' Converts fixed-width text files into semicolon-separated CSV files placed beside them. Files
' picked in the open dialog are queued in the list view with a pending icon. The convert button
' then parses each file into a two-column DataTable with GetFileDataTable, writes it with
' DataTable2CSV in silent mode, and swaps the row's icon to success or failure. The image list
' filled at load supplies those icons by index, so it must be populated before any item is added.
Imports System.IO

Public Class MainForm

    Private Sub MainForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        InitializeFormControls()
    End Sub

    Private Sub InitializeFormControls()

        ImageList.Images.Add(My.Resources.hourglass_16) 'index 0
        ImageList.Images.Add(My.Resources.apply_16)     'index 1
        ImageList.Images.Add(My.Resources.cancel_16)    'index 2

        With ListView
            .SmallImageList = ImageList
            .Columns.Add("Ausgewählte ASCII Dateien zum konvertieren", 445, HorizontalAlignment.Left)
            .View = View.Details
            .FullRowSelect = True
        End With

        LinkLabel1.Links.Add(0, LinkLabel1.Text.Length, "http://www.dallevia.de")

    End Sub

    Private ImageList As New ImageList

    Private Function GetFileDataTable(ByVal file As String) As DataTable

        Dim ColumnArtNr As String = "Artikel-Nr."
        Dim ColumnMenge As String = "Menge"

        Dim DT As New DataTable()

        'Spalten definieren
        Dim COLUMNS() As DataColumn = {New DataColumn(ColumnArtNr),
                                       New DataColumn(ColumnMenge)}

        'Spalten hinzufügen
        DT.Columns.AddRange(COLUMNS)

        'Datei deklarieren, um indem Modus:Read auszuführen
        Dim Reader As StreamReader = Nothing

        Try

            Reader = New StreamReader(file)

            While Not (Reader.EndOfStream())

                Dim line As String = Reader.ReadLine()

                ' Each line is fixed-width: two characters, then a 20-character article number at
                ' positions 2 to 21, then a 5-character quantity at 22 to 26; a line shorter than
                ' 27 characters makes Substring throw.
                Dim RowType As String = line.Substring(0, 2)
                Dim RowArtNr As String = line.Substring(2, 20)
                Dim RowMenge As String = line.Substring(22, 5)

                Dim ROW As DataRow = DT.NewRow()
                ' All spaces are stripped, not just the padding, so "AB 12 34" padded to 20
                ' characters becomes "AB1234".
                ROW(ColumnArtNr) = RowArtNr.Replace(" ", "")
                ' The columns are created without a type, so the parsed integer is stored back as
                ' text: "00012" becomes "12" and "   -3" becomes "-3"; a non-numeric quantity
                ' throws.
                ROW(ColumnMenge) = System.Convert.ToInt32(RowMenge)

                DT.Rows.Add(ROW)

            End While

        Catch ex As Exception
            ' A single bad line discards the whole table, and the caller treats Nothing as a
            ' failed file.
            DT = Nothing
        Finally
            'wichtig, die filestream schliessen, um die Datei wieder frei zugeben
            If Not (Reader Is Nothing) Then
                Reader.Close()
            End If
        End Try
        Return DT
    End Function

    Private Sub ButtonSelectFiles_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSelectFiles.Click

        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            For Each item As String In OpenFileDialog1.FileNames
                AddListViewItem(0, item)
            Next

        End If

    End Sub

    Private Sub AddListViewItem(ByVal ICON As Integer, ByVal TEXT As String)
        ListView.Items.Add(TEXT, ICON)
        ' Lets the list repaint while many selected files are added one after another.
        Application.DoEvents()
    End Sub

    Private Sub ButtonConvertFiles_Click(sender As System.Object, e As System.EventArgs) Handles ButtonConvertFiles.Click

        For Each item As ListViewItem In ListView.Items

            Dim DT As DataTable = GetFileDataTable(item.Text)

            If Not (DT Is Nothing) Then

                Dim fileNameWithoutExtension As String = System.IO.Path.GetFileNameWithoutExtension(item.Text)
                Dim dir As String = System.IO.Path.GetDirectoryName(item.Text)
                ' The CSV goes into the source file's folder with the same base name and a .csv
                ' extension.
                Dim fullpath As String = dir & "\" & fileNameWithoutExtension & ".csv"

                Try
                    DataTable2CSV(DT, fullpath, ";", True)

                    ' Index 1 is the success icon and index 2 the failure icon, as loaded at form
                    ' start.
                    item.ImageIndex = 1
                Catch ex As Exception
                    ' A target that is locked or can't be written marks only this file as failed.
                    item.ImageIndex = 2
                End Try

            Else

                item.ImageIndex = 2

            End If

        Next

    End Sub

    Public Sub DataTable2CSV(table As DataTable, filename As String, sepChar As String, Optional silent As Boolean = False)

        Dim writer As System.IO.StreamWriter = Nothing
        Dim ok As Boolean = False
        Dim saveDialog As New SaveFileDialog

        With saveDialog
            .FileName = filename
            .Filter = "CSV Datei (*.csv)|*.csv"
        End With

        ' In silent mode the dialog is never shown, but its FileName still holds the path set
        ' above, and that is the path the writer opens.
        If silent Then
            ok = True
        Else
            If (saveDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
                ok = True
            End If
        End If

        If (ok = True) Then

            Try
                ' Replaces any existing file rather than appending, and writes in the system's
                ' default ANSI code page.
                writer = New System.IO.StreamWriter(saveDialog.FileName, False, System.Text.Encoding.Default)
                Dim sep As String = ""
                Dim builder As New System.Text.StringBuilder

                For Each col As DataColumn In table.Columns
                    builder.Append(sep).Append(col.ColumnName)
                    sep = sepChar
                Next

                writer.WriteLine(builder.ToString())

                For Each row As DataRow In table.Rows

                    sep = ""
                    builder = New System.Text.StringBuilder
                    For Each col As DataColumn In table.Columns

                        Dim cellContent As String = ""

                        ' A value beginning with a plus or minus sign is written with a leading
                        ' space, so "-3" appears in the file as " -3".
                        If row(col.ColumnName).ToString.StartsWith("+") Or row(col.ColumnName).ToString.StartsWith("-") Then
                            cellContent = " "
                        End If

                        builder.Append(sep).Append(cellContent & row(col.ColumnName))
                        sep = sepChar

                    Next

                    writer.WriteLine(builder.ToString())

                Next

                ' Only the interactive path confirms success; in silent mode an exception passes
                ' to the caller, which marks the file as failed.
                If silent = False Then MessageBox.Show("Daten erfolgreich nach " & saveDialog.FileName & " exportiert!")

            Finally
                If Not (writer Is Nothing) Then writer.Close()
            End Try

        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' LinkData is the target that was stored on the label when the form was initialized.
        Dim ps As New ProcessStartInfo(e.Link.LinkData.ToString())
        Process.Start(ps)
    End Sub

End Class
