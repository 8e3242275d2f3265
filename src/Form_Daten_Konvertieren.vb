''' <summary>
''' When the form loads, it asks for one .DAT file and rewrites numeric entries in it through
''' IniReader, storing each value times 1000 as a whole number. It then restores the cursor and
''' closes itself. Component and variable slots are converted only when their name entry is
''' non-empty. Phi combinations are converted only when their Art entry is non-zero. U-value and
''' preset entries are always converted. A second run on the same file scales the values by 1000
''' again.
''' </summary>
Public Class Form_Daten_Konvertieren

    Private Sub Form_Daten_Konvertieren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim datei_dialog As OpenFileDialog = New OpenFileDialog
        Dim ini_reader As IniReader
        Dim variable_wert As Single

        datei_dialog.CheckFileExists = True
        datei_dialog.CheckPathExists = True
        datei_dialog.DefaultExt = "txt"
        datei_dialog.DereferenceLinks = True
        datei_dialog.Multiselect = False
        datei_dialog.RestoreDirectory = True
        datei_dialog.ShowHelp = True
        datei_dialog.ShowReadOnly = False
        datei_dialog.ReadOnlyChecked = False
        datei_dialog.ValidateNames = True
        datei_dialog.Filter = "WBK-DAT Datei|*.DAT"
        datei_dialog.Title = "Wählen Sie eine Datei aus."

        ' If the dialog is cancelled, nothing is read or written, but the cursor reset and Close
        ' at the end still run.
        If datei_dialog.ShowDialog() = DialogResult.OK Then
            ini_reader = New IniReader(datei_dialog.FileName)
            ' The wait cursor stays on through the thousands of reads and writes below.
            Me.Cursor = Cursors.WaitCursor

            'Umstellung der Bauteildaten
            For i As Single = 1 To 8
                ' An empty or missing name marks an unused slot, so its values stay as they are.
                ' For a used slot, a density of 1.5 becomes CLng(1500) = 1500 and a lambda of
                ' 0.035 becomes 35, rounded to the nearest whole number.
                If ini_reader.ReadString("Bauteil", "Name-" & i, "") <> "" Then
                    ini_reader.Write("Bauteil", "Dichte-" & i, CLng(ini_reader.ReadSingle("Bauteil", "Dichte-" & i, "0") * 1000))
                    ini_reader.Write("Bauteil", "Lambda-" & i, CLng(ini_reader.ReadSingle("Bauteil", "Lambda-" & i, "0") * 1000))
                    ini_reader.Write("Bauteil", "Dicke-" & i, CLng(ini_reader.ReadSingle("Bauteil", "Dicke-" & i, "0") * 1000))
                End If
            Next

            'Umstellung der Variablendaten
            For i As Single = 1 To 15
                ' Variable-1 has 15 slots and Variable-2 to Variable-4 have 10 each, the same
                ' bounds as the phi loops below.
                If ini_reader.ReadString("Variable-1", "Name-Variable-" & i, "") <> "" Then
                    ini_reader.Write("Variable-1", "Dichte-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-1", "Dichte-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-1", "Lambda-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-1", "Lambda-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-1", "Dicke-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-1", "Dicke-Variable-" & i, "0") * 1000))
                End If
            Next
            For i As Single = 1 To 10
                If ini_reader.ReadString("Variable-2", "Name-Variable-" & i, "") <> "" Then
                    ini_reader.Write("Variable-2", "Dichte-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-2", "Dichte-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-2", "Lambda-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-2", "Lambda-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-2", "Dicke-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-2", "Dicke-Variable-" & i, "0") * 1000))
                End If
            Next
            For i As Single = 1 To 10
                If ini_reader.ReadString("Variable-3", "Name-Variable-" & i, "") <> "" Then
                    ini_reader.Write("Variable-3", "Dichte-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-3", "Dichte-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-3", "Lambda-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-3", "Lambda-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-3", "Dicke-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-3", "Dicke-Variable-" & i, "0") * 1000))
                End If
            Next
            For i As Single = 1 To 10
                If ini_reader.ReadString("Variable-4", "Name-Variable-" & i, "") <> "" Then
                    ini_reader.Write("Variable-4", "Dichte-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-4", "Dichte-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-4", "Lambda-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-4", "Lambda-Variable-" & i, "0") * 1000))
                    ini_reader.Write("Variable-4", "Dicke-Variable-" & i, CLng(ini_reader.ReadSingle("Variable-4", "Dicke-Variable-" & i, "0") * 1000))
                End If
            Next

            'Umstellung der U-Wert Daten
            ini_reader.Write("UWert-1", "UWert-RSI", CLng(ini_reader.ReadSingle("UWert-1", "UWert-RSI", "0") * 1000))
            ' These entries have no name check, so a missing entry falls back to the default "0"
            ' and is written back as 0.
            ini_reader.Write("UWert-1", "UWert-RSE", CLng(ini_reader.ReadSingle("UWert-1", "UWert-RSE", "0") * 1000))
            ini_reader.Write("UWert-2", "UWert-RSI", CLng(ini_reader.ReadSingle("UWert-2", "UWert-RSI", "0") * 1000))
            ini_reader.Write("UWert-2", "UWert-RSE", CLng(ini_reader.ReadSingle("UWert-2", "UWert-RSE", "0") * 1000))

            'Umstellung Vorgabe Phi für Ermittlung variabler Grenzen
            ini_reader.Write("Allgemein", "Vorgabe_Phi", CLng(ini_reader.ReadSingle("Allgemein", "Vorgabe_Phi", "0") * 1000))
            ' Combination 0-0-0-0 is handled here because the loops below start every index at 1.
            ini_reader.Write("Phi", "Wert-Variable-0-0-0-0", CLng(ini_reader.ReadSingle("Phi", "Wert-Variable-0-0-0-0", "0") * 1000))

            'Umstellung der psi/phi - Werte
            For variable4 As Single = 1 To 10
                ' The nested loops visit 15 × 10 × 10 × 10 = 15000 combinations. The first index
                ' has the widest range, matching Variable-1.
                For variable3 As Single = 1 To 10
                    For variable2 As Single = 1 To 10
                        For variable1 As Single = 1 To 15
                            Dim desc_phi As String
                            ' The whole-valued Single indices concatenate without decimals, so
                            ' variable1 = 3, variable2 = 1, variable3 = 2 and variable4 = 1 give
                            ' keys such as "Art-3-1-2-1".
                            desc_phi = variable1 & "-" & variable2 & "-" & variable3 & "-" & variable4
                            variable_wert = ini_reader.ReadSingle("Phi", "Art-" & desc_phi, "0")
                            ' A zero or missing Art means the combination is unused, so its Wert
                            ' entry is left unscaled.
                            If variable_wert <> 0 Then
                                ini_reader.Write("Phi", "Wert-Variable-" & desc_phi, CLng(ini_reader.ReadSingle("Phi", "Wert-Variable-" & desc_phi, "0") * 1000))
                                ' Art is not scaled; CLng only rewrites it as a whole number, so
                                ' 2.0 becomes 2.
                                ini_reader.Write("Phi", "Art-" & desc_phi, CLng(ini_reader.ReadSingle("Phi", "Art-" & desc_phi, "0")))
                            End If
                        Next
                    Next
                Next
            Next
        End If
        ' This runs whether or not a file was chosen, so the form always closes straight after
        ' loading.
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
