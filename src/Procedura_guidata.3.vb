Option Strict On

Imports System.IO
Imports System.Windows.Forms
Imports EasyZ8AI.My.Resources


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' salva la configurazione
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveCfgFile.Click

        ' Any exception from the dialog, the file operations or encodeCmb ends the save here, and
        ' ErrSaveFile is shown. Keys already written stay in the file.
        Try

            Dim myDialog As New SaveFileDialog()
            myDialog.Title = SelSaveFile

            myDialog.InitialDirectory = wkdir
            myDialog.Filter = "(*.z8ai) | *.z8ai"
            ' On Cancel nothing is deleted or written.
            If myDialog.ShowDialog() = DialogResult.OK Then

                ' memorizza il path del file selezionato
                Dim cfgFile As String = myDialog.FileName

                ' Deleting and recreating gives an empty file, so keys from an earlier file at the
                ' same path cannot survive and be read back by a later load.
                If File.Exists(cfgFile) Then
                    ' cancella il file
                    File.Delete(cfgFile)
                End If
                ' crea il file
                File.Create(cfgFile).Close()

                ' parameters for module
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType1, encodeCmb(ComboBoxIN1Type))
                ' Each key field here is paired with the same key field in btnLoadFile_Click.
                ' Changing a key value makes files saved earlier fail to load for that entry.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType2, encodeCmb(ComboBoxIN2Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType3, encodeCmb(ComboBoxIN3Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType4, encodeCmb(ComboBoxIN4Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType5, encodeCmb(ComboBoxIN5Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType6, encodeCmb(ComboBoxIN6Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType7, encodeCmb(ComboBoxIN7Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType8, encodeCmb(ComboBoxIN8Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed1, encodeCmb(ComboBox_Speed1))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed2, encodeCmb(ComboBox_Speed2))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed3, encodeCmb(ComboBox_Speed3))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed4, encodeCmb(ComboBox_Speed4))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed5, encodeCmb(ComboBox_Speed5))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed6, encodeCmb(ComboBox_Speed6))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed7, encodeCmb(ComboBox_Speed7))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed8, encodeCmb(ComboBox_Speed8))
                ' CStr formats the decimal with the current culture, e.g. "4.5" or "4,5". Load
                ' parses it back with CDec under the same rule.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale1, CStr(nudInizioScala1.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale2, CStr(nudInizioScala2.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale3, CStr(nudInizioScala3.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale4, CStr(nudInizioScala4.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale5, CStr(nudInizioScala5.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale6, CStr(nudInizioScala6.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale7, CStr(nudInizioScala7.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale8, CStr(nudInizioScala8.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale1, CStr(nudFineScala1.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale2, CStr(nudFineScala2.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale3, CStr(nudFineScala3.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale4, CStr(nudFineScala4.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale5, CStr(nudFineScala5.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale6, CStr(nudFineScala6.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale7, CStr(nudFineScala7.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale8, CStr(nudFineScala8.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST1, CStr(nudInizioScalaIngresso1.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST2, CStr(nudInizioScalaIngresso2.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST3, CStr(nudInizioScalaIngresso3.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST4, CStr(nudInizioScalaIngresso4.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST5, CStr(nudInizioScalaIngresso5.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST6, CStr(nudInizioScalaIngresso6.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST7, CStr(nudInizioScalaIngresso7.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST8, CStr(nudInizioScalaIngresso8.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST1, CStr(nudFineScalaIngresso1.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST2, CStr(nudFineScalaIngresso2.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST3, CStr(nudFineScalaIngresso3.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST4, CStr(nudFineScalaIngresso4.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST5, CStr(nudFineScalaIngresso5.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST6, CStr(nudFineScalaIngresso6.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST7, CStr(nudFineScalaIngresso7.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST8, CStr(nudFineScalaIngresso8.Value))
                ' salva la configurazione del modulo modbus
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModConfiguration, encodeCmb(cmbMBon))
                ' The address and the response delay are stored as plain numbers, not as
                ' "text,index" like the combo boxes.
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModAddr, CStr(NumericUpDownModbusNewAddr2.Value))
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModBaud, encodeCmb(ComboBoxNewBaud))
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModParity, encodeCmb(ComboBoxNewParity))
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModResponse, CStr(NumericUpDownDelay.Value))

            End If

        Catch ex As Exception
            visualizzaMsgErrore(ErrSaveFile, ex)
        End Try


    End Sub

    ''' <summary>
    ''' encodes the selected value. value,selectedindex
    ''' </summary>
    ''' <param name="c">the combobox</param>
    ''' <returns>the selected value</returns>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        ' The stored form is "item text,index", e.g. "9600,3" for the fourth item. Only the index
        ' is read back. With no selection SelectedIndex is -1 and Items(-1) throws, so saving
        ' stops partway with some keys already written.
        Return CStr(c.Items(c.SelectedIndex)) & "," & String.Format("{0}", c.SelectedIndex)
    End Function

    ''' <summary>
    ''' decodes the value and set the index of the combobox
    ''' </summary>
    ''' <param name="s">value obtained from the configuration file</param>
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        ' Everything after the first comma is taken as the index, so item texts must not contain a
        ' comma. Without any comma IndexOf gives -1 and the whole string is used, so a bare "3"
        ' also loads.
        Dim i As String = s.Substring(s.IndexOf(",") + 1)
        ' The index is applied as stored and the item text is ignored. Items must keep the same
        ' order as when the file was saved. An empty or non-numeric value makes CInt throw, and an
        ' index outside the list makes the SelectedIndex setter throw.
        c.SelectedIndex = CInt(i)
    End Sub

    ''' <summary>
    ''' load configuration from file
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadFile.Click

        ' Any exception from the dialog, the reads or the control setters ends the load here, and
        ' ErrLoadFile is shown.
        Try
            Dim myDialog As New OpenFileDialog()
            ' Only an existing file can be chosen, but its contents are not checked until the
            ' values are read below.
            myDialog.CheckFileExists = True
            myDialog.Multiselect = False
            myDialog.Title = SelLoadFile

            myDialog.InitialDirectory = wkdir

            myDialog.Filter = "(*.z8ai) | *.z8ai"
            If myDialog.ShowDialog() = DialogResult.OK Then

                ' memorizza il path del file selezionato
                Dim cfg As String = myDialog.FileName

                ' The values are applied one by one with no rollback. If one read fails, the
                ' controls set before it keep their new values, the rest keep their old ones, and
                ' the page jump below never happens. A missing key comes back as the default "",
                ' which fails in decodeCmb or CDec.
                decodeCmb(cmbMBon, clsINI.INI_LEGGI(cfg, sezMain, keyModConfiguration, ""))
                ' NumericUpDown.Value throws ArgumentOutOfRangeException if the loaded number is
                ' outside the control's Minimum and Maximum. A file saved with wider limits
                ' therefore stops the load here.
                NumericUpDownModbusNewAddr2.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, keyModAddr, ""))
                decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(cfg, sezMain, keyModBaud, ""))
                decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(cfg, sezMain, keyModParity, ""))
                NumericUpDownDelay.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, keyModResponse, ""))

                decodeCmb(ComboBoxIN1Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType1, ""))
                decodeCmb(ComboBoxIN2Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType2, ""))
                decodeCmb(ComboBoxIN3Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType3, ""))
                decodeCmb(ComboBoxIN4Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType4, ""))
                decodeCmb(ComboBoxIN5Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType5, ""))
                decodeCmb(ComboBoxIN6Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType6, ""))
                decodeCmb(ComboBoxIN7Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType7, ""))
                decodeCmb(ComboBoxIN8Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType8, ""))
                decodeCmb(ComboBox_Speed1, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed1, ""))
                decodeCmb(ComboBox_Speed2, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed2, ""))
                decodeCmb(ComboBox_Speed3, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed3, ""))
                decodeCmb(ComboBox_Speed4, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed4, ""))
                decodeCmb(ComboBox_Speed5, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed5, ""))
                decodeCmb(ComboBox_Speed6, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed6, ""))
                decodeCmb(ComboBox_Speed7, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed7, ""))
                decodeCmb(ComboBox_Speed8, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed8, ""))
                ' CDec parses with the current culture, matching the CStr used on save. A file
                ' written under a locale with a different decimal separator can fail or be
                ' misread.
                nudFineScala1.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale1, ""))
                nudFineScala2.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale2, ""))
                nudFineScala3.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale3, ""))
                nudFineScala4.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale4, ""))
                nudFineScala5.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale5, ""))
                nudFineScala6.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale6, ""))
                nudFineScala7.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale7, ""))
                nudFineScala8.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale8, ""))
                nudInizioScala1.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale1, ""))
                nudInizioScala2.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale2, ""))
                nudInizioScala3.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale3, ""))
                nudInizioScala4.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale4, ""))
                nudInizioScala5.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale5, ""))
                nudInizioScala6.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale6, ""))
                nudInizioScala7.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale7, ""))
                nudInizioScala8.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale8, ""))
                nudInizioScalaIngresso1.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST1, ""))
                nudInizioScalaIngresso2.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST2, ""))
                nudInizioScalaIngresso3.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST3, ""))
                nudInizioScalaIngresso4.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST4, ""))
                nudInizioScalaIngresso5.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST5, ""))
                nudInizioScalaIngresso6.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST6, ""))
                nudInizioScalaIngresso7.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST7, ""))
                nudInizioScalaIngresso8.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyIST8, ""))
                nudFineScalaIngresso1.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST1, ""))
                nudFineScalaIngresso2.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST2, ""))
                nudFineScalaIngresso3.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST3, ""))
                nudFineScalaIngresso4.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST4, ""))
                nudFineScalaIngresso5.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST5, ""))
                nudFineScalaIngresso6.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST6, ""))
                nudFineScalaIngresso7.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST7, ""))
                nudFineScalaIngresso8.Value = CDec(clsINI.INI_LEGGI(cfg, sezMain, KeyFST8, ""))
                ' virtual jump to the last tab page
                stato = 9
                ' This runs only after every value above has loaded without an exception.
                nuovaTab()
                ' Back stays available while Forward is disabled, as on the last page.
                btnIndietro.Enabled = True

                btnAvanti.Enabled = False


            End If

        Catch ex As Exception
            visualizzaMsgErrore(ErrLoadFile, ex)
        End Try

    End Sub

End Class
