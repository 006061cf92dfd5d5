' Saves the wizard's settings to a .z8ai file and loads them back, using clsINI.INI_SCRIVI to
' write and clsINI.INI_LEGGI to read, with every key under the sezMain section. Saving recreates
' the file empty, then writes each combo box as a "text,index" pair built by encodeCmb and each
' numeric control as an invariant-culture decimal. Loading reads the same keys back, restoring
' combo boxes through decodeCmb and numeric controls through Decimal.Parse. It then moves the
' wizard to its last page by setting stato and calling nuovaTab. The two handlers must use the
' same key names and encodings, but not the same order: loading reads the Modbus keys first and
' the end-of-scale values before the start-of-scale values.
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

        ' Everything from showing the dialog to the last write runs inside this Try. A failure
        ' partway through, for example encodeCmb on a combo box with nothing selected, stops the
        ' remaining writes and leaves the file holding only the keys written so far.
        Try

            Dim myDialog As New SaveFileDialog()
            myDialog.Title = SelSaveFile

            ' The save and load dialogs both open in wkdir and use the same filter, so a file
            ' saved here is listed when loading.
            myDialog.InitialDirectory = wkdir
            myDialog.Filter = "(*.z8ai) | *.z8ai"
            ' If the user cancels, nothing is deleted or written.
            If myDialog.ShowDialog() = DialogResult.OK Then

                ' memorizza il path del file selezionato
                Dim cfgFile As String = myDialog.FileName

                ' Deleting and then recreating the file empties it, so keys left by an earlier
                ' save cannot survive into this one. Closing the stream that File.Create returns
                ' releases the file handle before INI_SCRIVI opens the file.
                If File.Exists(cfgFile) Then
                    ' cancella il file
                    File.Delete(cfgFile)
                End If
                ' crea il file
                File.Create(cfgFile).Close()

                ' parameters for module
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType1, encodeCmb(ComboBoxIN1Type))
                ' The eight input-type combo boxes are each stored as "text,index" via encodeCmb.
                ' On load only the index part is used.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType2, encodeCmb(ComboBoxIN2Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType3, encodeCmb(ComboBoxIN3Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType4, encodeCmb(ComboBoxIN4Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType5, encodeCmb(ComboBoxIN5Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType6, encodeCmb(ComboBoxIN6Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType7, encodeCmb(ComboBoxIN7Type))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyInputType8, encodeCmb(ComboBoxIN8Type))
                ' The speed combo boxes use the same "text,index" encoding. Their keys are read
                ' back by name, so the write order here does not have to match the load order.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed1, encodeCmb(ComboBox_Speed1))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed2, encodeCmb(ComboBox_Speed2))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed3, encodeCmb(ComboBox_Speed3))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed4, encodeCmb(ComboBox_Speed4))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed5, encodeCmb(ComboBox_Speed5))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed6, encodeCmb(ComboBox_Speed6))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed7, encodeCmb(ComboBox_Speed7))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeySpeed8, encodeCmb(ComboBox_Speed8))
                ' Numbers are written with a dot as decimal separator, e.g. "4.5", whatever the
                ' language, and load parses them back under the same rule.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale1, nudInizioScala1.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                ' Start-of-scale values for inputs 2 to 8 follow the same invariant-culture rule
                ' as input 1.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale2, nudInizioScala2.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale3, nudInizioScala3.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale4, nudInizioScala4.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale5, nudInizioScala5.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale6, nudInizioScala6.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale7, nudInizioScala7.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIScale8, nudInizioScala8.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                ' End-of-scale values are written after the start values here, but the load
                ' handler reads them first.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale1, nudFineScala1.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale2, nudFineScala2.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale3, nudFineScala3.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale4, nudFineScala4.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale5, nudFineScala5.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale6, nudFineScala6.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale7, nudFineScala7.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFScale8, nudFineScala8.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                ' The KeyIST values come from the nudInizioScalaIngresso controls and are stored
                ' under their own keys, separate from the KeyIScale values above.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST1, nudInizioScalaIngresso1.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST2, nudInizioScalaIngresso2.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST3, nudInizioScalaIngresso3.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST4, nudInizioScalaIngresso4.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST5, nudInizioScalaIngresso5.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST6, nudInizioScalaIngresso6.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST7, nudInizioScalaIngresso7.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyIST8, nudInizioScalaIngresso8.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                ' The KeyFST values come from the nudFineScalaIngresso controls and complete the
                ' four numeric groups of eight entries each.
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST1, nudFineScalaIngresso1.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST2, nudFineScalaIngresso2.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST3, nudFineScalaIngresso3.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST4, nudFineScalaIngresso4.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST5, nudFineScalaIngresso5.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST6, nudFineScalaIngresso6.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST7, nudFineScalaIngresso7.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                clsINI.INI_SCRIVI(cfgFile, sezMain, KeyFST8, nudFineScalaIngresso8.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                ' salva la configurazione del modulo modbus
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModConfiguration, encodeCmb(cmbMBon))
                ' The Modbus address is a NumericUpDown, so it is stored as a plain number rather
                ' than a "text,index" pair. The load handler reads it back with Decimal.Parse.
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModAddr, NumericUpDownModbusNewAddr2.Value.ToString(Globalization.CultureInfo.InvariantCulture))
                ' Baud rate and parity are combo boxes and use the "text,index" encoding.
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModBaud, encodeCmb(ComboBoxNewBaud))
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModParity, encodeCmb(ComboBoxNewParity))
                ' The response delay is stored as a plain invariant-culture number, the same way
                ' as the address.
                clsINI.INI_SCRIVI(cfgFile, sezMain, keyModResponse, NumericUpDownDelay.Value.ToString(Globalization.CultureInfo.InvariantCulture))

            End If

        Catch ex As Exception
            ' Any exception from the dialog, the file operations or a write is reported with the
            ' ErrSaveFile message together with the exception.
            visualizzaMsgErrore(ErrSaveFile, ex)
        End Try


    End Sub

    ''' <summary>
    ''' encodes the selected value. value,selectedindex
    ''' </summary>
    ''' <param name="c">the combobox</param>
    ''' <returns>the selected value</returns>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        ' Builds "item text,index", for example items {"9600","19200"} with index 1 selected gives
        ' "19200,1". With no selection, SelectedIndex is -1 and Items(-1) throws, which ends the
        ' save in the caller's Catch.
        Return CStr(c.Items(c.SelectedIndex)) & "," & String.Format("{0}", c.SelectedIndex)
    End Function

    ''' <summary>
    ''' decodes the value and set the index of the combobox
    ''' </summary>
    ''' <param name="s">value obtained from the configuration file</param>
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        ' Only the text after the first comma is used, so "19200,1" yields "1" and the item text
        ' is ignored. With no comma, IndexOf returns -1 and the whole string is kept, so "3"
        ' yields "3". If the item text itself contains a comma, for example "8,N,1,2", this gives
        ' "N,1,2" and CInt throws. An empty string makes CInt throw as well.
        Dim i As String = s.Substring(s.IndexOf(",") + 1)
        ' The stored index must exist in the combo box's current Items list. An index at or beyond
        ' Items.Count raises ArgumentOutOfRangeException, so the list has to be filled the same
        ' way it was when the file was saved.
        c.SelectedIndex = CInt(i)
    End Sub

    ''' <summary>
    ''' load configuration from file
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadFile.Click

        ' Every read and every control update below runs inside this Try, so the first failure
        ' skips the rest of the load.
        Try
            Dim myDialog As New OpenFileDialog()
            ' With CheckFileExists set, the dialog does not accept a name that does not exist, so
            ' cfg names an existing file when the dialog returns OK.
            myDialog.CheckFileExists = True
            myDialog.Multiselect = False
            myDialog.Title = SelLoadFile

            myDialog.InitialDirectory = wkdir

            myDialog.Filter = "(*.z8ai) | *.z8ai"
            ' Cancelling leaves every control and the wizard page unchanged.
            If myDialog.ShowDialog() = DialogResult.OK Then

                ' memorizza il path del file selezionato
                Dim cfg As String = myDialog.FileName

                ' The values are applied one by one with no rollback. If one read fails, the
                ' controls set before it keep their new values, the rest keep their old ones, and
                ' the page jump below never happens. A missing key comes back as the default "",
                ' which fails in decodeCmb or Decimal.Parse.
                decodeCmb(cmbMBon, clsINI.INI_LEGGI(cfg, sezMain, keyModConfiguration, ""))
                ' Assigning Value to a NumericUpDown throws if the number is outside that
                ' control's Minimum to Maximum range. A file value must therefore fit the range
                ' the control has at the moment of the load.
                NumericUpDownModbusNewAddr2.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, keyModAddr, ""), Globalization.CultureInfo.InvariantCulture)
                decodeCmb(ComboBoxNewBaud, clsINI.INI_LEGGI(cfg, sezMain, keyModBaud, ""))
                ' Parity is read after baud, and each value is checked on its own against its
                ' combo box's item count.
                decodeCmb(ComboBoxNewParity, clsINI.INI_LEGGI(cfg, sezMain, keyModParity, ""))
                NumericUpDownDelay.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, keyModResponse, ""), Globalization.CultureInfo.InvariantCulture)

                ' The input types are restored before the speeds, which is the same order the save
                ' uses for these two groups.
                decodeCmb(ComboBoxIN1Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType1, ""))
                decodeCmb(ComboBoxIN2Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType2, ""))
                decodeCmb(ComboBoxIN3Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType3, ""))
                decodeCmb(ComboBoxIN4Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType4, ""))
                decodeCmb(ComboBoxIN5Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType5, ""))
                decodeCmb(ComboBoxIN6Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType6, ""))
                decodeCmb(ComboBoxIN7Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType7, ""))
                decodeCmb(ComboBoxIN8Type, clsINI.INI_LEGGI(cfg, sezMain, KeyInputType8, ""))
                ' The speed combo boxes are restored by index. Each stored index must still exist
                ' in the matching ComboBox_Speed list.
                decodeCmb(ComboBox_Speed1, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed1, ""))
                decodeCmb(ComboBox_Speed2, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed2, ""))
                decodeCmb(ComboBox_Speed3, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed3, ""))
                decodeCmb(ComboBox_Speed4, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed4, ""))
                decodeCmb(ComboBox_Speed5, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed5, ""))
                decodeCmb(ComboBox_Speed6, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed6, ""))
                decodeCmb(ComboBox_Speed7, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed7, ""))
                decodeCmb(ComboBox_Speed8, clsINI.INI_LEGGI(cfg, sezMain, KeySpeed8, ""))
                ' Parsed with a dot as decimal separator, as the save writes them.
                nudFineScala1.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale1, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScala2.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale2, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScala3.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale3, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScala4.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale4, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScala5.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale5, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScala6.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale6, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScala7.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale7, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScala8.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFScale8, ""), Globalization.CultureInfo.InvariantCulture)
                ' The start-of-scale values are restored after all eight end values have been set.
                nudInizioScala1.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale1, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScala2.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale2, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScala3.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale3, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScala4.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale4, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScala5.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale5, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScala6.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale6, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScala7.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale7, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScala8.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIScale8, ""), Globalization.CultureInfo.InvariantCulture)
                ' The KeyIST values go back into the nudInizioScalaIngresso controls, matching the
                ' pairs used in the save.
                nudInizioScalaIngresso1.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST1, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScalaIngresso2.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST2, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScalaIngresso3.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST3, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScalaIngresso4.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST4, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScalaIngresso5.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST5, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScalaIngresso6.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST6, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScalaIngresso7.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST7, ""), Globalization.CultureInfo.InvariantCulture)
                nudInizioScalaIngresso8.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyIST8, ""), Globalization.CultureInfo.InvariantCulture)
                ' The KeyFST values are the last ones read. Reaching the page change below means
                ' every key was read and applied without an exception.
                nudFineScalaIngresso1.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST1, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScalaIngresso2.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST2, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScalaIngresso3.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST3, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScalaIngresso4.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST4, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScalaIngresso5.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST5, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScalaIngresso6.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST6, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScalaIngresso7.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST7, ""), Globalization.CultureInfo.InvariantCulture)
                nudFineScalaIngresso8.Value = Decimal.Parse(clsINI.INI_LEGGI(cfg, sezMain, KeyFST8, ""), Globalization.CultureInfo.InvariantCulture)
                ' virtual jump to the last tab page
                stato = 9
                nuovaTab()
                ' On the last page, going back is enabled and going forward is disabled.
                btnIndietro.Enabled = True

                btnAvanti.Enabled = False


            End If

        Catch ex As Exception
            ' Read, parse or range errors are reported with ErrLoadFile. Controls updated before
            ' the error keep their new values.
            visualizzaMsgErrore(ErrLoadFile, ex)
        End Try

    End Sub

End Class
