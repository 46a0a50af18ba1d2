Imports RenraRex

' Firms, declarations, e-mail templates and SMS settings on the main database (firms named T7-...).
Partial Public Class ProgramTests

    ' A fresh window on the main database, without this file's firms of earlier runs.
    Private Shared Sub WithT7Firms(test As Action(Of Form1))
        UseMainDatabase()
        WithForm1(Sub(f)
                      ' Declarations go first, while the subquery can still find the ids of the T7
                      ' firms they point to.
                      MainSql("delete from Deklaracje where dek_frmid in (select frm_wpisid from Firmy where frm_akronim like 'T7-%')")
                      MainSql("delete from Firmy where frm_akronim like 'T7-%'")
                      test(f)
                  End Sub)
    End Sub

    Private Shared Function FirmRows(f As Form1) As List(Of DataGridViewRow)
        ' The grid's placeholder row for new entries is left out.
        Return f.Kontrahenci1.dgvListaFirm.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
    End Function

    ' The firm screen from the configuration menu, as the user opens it.
    Private Shared Sub OpenFirms(f As Form1)
        f.btnKonfiguracja.PerformClick()
        Assert.Equal(0, ClickClosingMessages(f.Ustawienia1.btnFirmy))
    End Sub

    <Fact>
    Public Sub Firms_AddThenList_FiltersByStatusNameAndNip_MasksToken()
        WithT7Firms(Sub(f)
                        OpenFirms(f)
                        Dim k = f.Kontrahenci1
                        Assert.Equal(0, ClickClosingMessages(k.btnAddKontrahent))
                        k.Kontrahenci_add1.txtNazwa.Text = "T7-Alfa"
                        ' A firm with a name but no NIP is refused with one message, and the add
                        ' panel stays open.
                        Assert.Equal(1, ClickClosingMessages(k.Kontrahenci_add1.btnZapisz))
                        Assert.True(k.Kontrahenci_add1.Visible)
                        k.Kontrahenci_add1.txtNIP.Text = "7770000001"
                        k.Kontrahenci_add1.txtToken.Text = "abc123"
                        Assert.Equal(0, ClickClosingMessages(k.Kontrahenci_add1.btnZapisz))
                        ' Status -1 makes T7-Beta inactive, so the list hides it until the
                        ' inactive box is ticked.
                        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status) values ('T7-Beta', '7770000002', -1)")

                        k.txtKontrahent.Text = "T7-"
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        Dim row = Assert.Single(FirmRows(f))
                        ' Cells 2, 4, 5, 7 and 12 hold the status, name, NIP, ERP type and token.
                        ' A firm added by hand shows RĘCZNY as its ERP type.
                        Assert.Equal({"0", "T7-Alfa", "7770000001", "RĘCZNY", "abc123"}, {2, 4, 5, 7, 12}.Select(Function(i) row.Cells(i).Value.ToString()))
                        ' The token keeps its value but is shown as asterisks.
                        Assert.Equal("******", row.Cells(12).FormattedValue)
                        k.dgvListaFirm.CurrentCell = row.Cells(4)
                        Assert.Equal(0, ClickClosingMessages(k.btnEditKontrahent))
                        ' For a firm added by hand, the editor shows RĘCZNY as both the ERP type
                        ' and the server name.
                        Assert.Equal({"RĘCZNY", "RĘCZNY"}, {k.Kontrahenci_edit1.txtTypBazyERP.Text, k.Kontrahenci_edit1.txtNazwaSerweraERP.Text})
                        k.Kontrahenci_edit1.txtTelefon.Text = "500600700"
                        Assert.Equal(0, ClickClosingMessages(k.Kontrahenci_edit1.btnZapisz))
                        Assert.Equal("500600700", MainSql("select frm_tel_glowny from Firmy where frm_akronim = 'T7-Alfa'"))

                        k.chkNotActive.Checked = True
                        ' With the inactive box ticked, the NIP filter "0002" matches part of
                        ' 7770000002, and only T7-Beta is left.
                        k.txtNIP.Text = "0002"
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        Assert.Equal("T7-Beta", Assert.Single(FirmRows(f)).Cells(4).Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Firms_SaveAndActivate_WritesTickedRows_ThenDeactivateAndActivate()
        WithT7Firms(Sub(f)
                        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status) values ('T7-Gamma', '7770000003', 0)")
                        OpenFirms(f)
                        Dim k = f.Kontrahenci1
                        k.txtKontrahent.Text = "T7-Gamma"
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        Dim row = FirmRows(f)(0)
                        k.dgvListaFirm.CurrentCell = row.Cells(9)
                        k.dgvListaFirm.BeginEdit(True)
                        ' Typing an e-mail into cell 9 and ending the edit ticks the row's box in
                        ' column 0.
                        k.dgvListaFirm.EditingControl.Text = "gamma@example.test"
                        k.dgvListaFirm.EndEdit()
                        Assert.Equal("1", row.Cells(0).Value.ToString())
                        ' Unticking the box of a row that has an e-mail leaves it unticked.
                        k.dgvListaFirm.CurrentCell = row.Cells(0)
                        ' OnCellContentClick is protected, so reflection raises the click on the
                        ' box of row 0 that a user's click would. EndEdit then commits the changed
                        ' value.
                        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(k.dgvListaFirm, {New DataGridViewCellEventArgs(0, 0)})
                        k.dgvListaFirm.EndEdit()
                        Assert.Equal("0", row.Cells(0).Value.ToString())
                        row.Cells(0).Value = 1
                        row.Cells(10).Value = "500100200"
                        row.Cells(11).Value = "TEST"
                        row.Cells(12).Value = "tok-7"
                        ' Saving writes each ticked row. The stored row shows "onip" as the KSeF
                        ' auth type, set by the save, and status 1.
                        Assert.Equal(0, ClickClosingMessages(k.Guna2Button5))
                        ' The value is read through a function, so each call sees the row as it is
                        ' at that moment.
                        Dim stored = Function() MainSql("select frm_mail_glowny + '|' + frm_tel_glowny + '|' + frm_KSEF_system + '|' + frm_KSEF_token + '|' + frm_KSEF_auth_type + '|' + convert(varchar, frm_status) from Firmy where frm_akronim = 'T7-Gamma'")
                        Assert.Equal("gamma@example.test|500100200|TEST|tok-7|onip|1", stored())

                        k.chkNotActive.Checked = True
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        FirmRows(f)(0).Cells(0).Value = 1
                        ' Guna2Button1 sets the ticked firm to -1, while its other columns stay as
                        ' saved.
                        Assert.Equal(0, ClickClosingMessages(k.Guna2Button1))
                        Assert.EndsWith("|-1", stored())

                        ' A new firm's box ticked as a click does: the cell's content click, then the edit ends as the grid loses focus.
                        ' The list's first row, a firm with an e-mail and a phone that nobody ticks, stays as it was.
                        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status, frm_mail_glowny, frm_tel_glowny) values ('T7-Nowa-Inna', '7770000008', 0, 'inna@example.test', '500300400')")
                        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status) values ('T7-Nowa', '7770000009', 0)")
                        k.chkNotActive.Checked = False
                        ' Focus must succeed, so that the grid later loses focus to this box and
                        ' its edit ends the way a real click's does.
                        Assert.True(k.txtKontrahent.Focus())
                        k.txtKontrahent.Text = "T7-Nowa"
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        ' The filter "T7-Nowa" matches both new firms, and T7-Nowa-Inna comes
                        ' first.
                        Assert.Equal("T7-Nowa-Inna", FirmRows(f)(0).Cells(4).Value)
                        k.dgvListaFirm.CurrentCell = FirmRows(f)(1).Cells(0)
                        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(k.dgvListaFirm, {New DataGridViewCellEventArgs(0, 1)})
                        k.dgvListaFirm.EndEdit()
                        ' Guna2Button2 activates only the ticked row, so T7-Nowa becomes 1 and
                        ' T7-Nowa-Inna keeps 0.
                        Assert.Equal(0, ClickClosingMessages(k.Guna2Button2))
                        Assert.Equal("1", MainSql("select frm_status from Firmy where frm_akronim = 'T7-Nowa'").ToString())
                        Assert.Equal("0", MainSql("select frm_status from Firmy where frm_akronim = 'T7-Nowa-Inna'").ToString())
                    End Sub)
    End Sub

    <Fact>
    Public Sub Firms_Edit_ShowsPlatnikAndErpLists_AndSaves()
        OnMaster("DROP DATABASE IF EXISTS T7Platnik")
        OnMaster("CREATE DATABASE T7Platnik")
        Dim p = Ole("OleDbConnection", "Provider=SQLOLEDB;Data Source=localhost;Initial Catalog=T7Platnik;Integrated Security=SSPI")
        p.Open()
        ' The Płatnik database holds two payers, 4 and 5, for the editor's payer list.
        Ole("OleDbCommand", "CREATE TABLE PLATNIK (id int, NAZWASKR nvarchar(50)); INSERT INTO PLATNIK VALUES (4, 'Delta sp'), (5, 'Inna sp')", p).ExecuteNonQuery()
        p.Close()
        WithT7Firms(Sub(f)
                        ' Links from earlier runs are removed before the new ones are added under
                        ' the same names.
                        MainSql("delete from BazyPlatnik where pl_nazwa = 'T7-Płatnik'")
                        MainSql("delete from SQLServers where sqls_nazwa = 'T7-Serwer'")
                        MainSql("insert into BazyPlatnik (pl_typ, pl_nazwa, pl_connectionstring, pl_status) values ('SQL', 'T7-Płatnik', ?, 1)", p.ConnectionString)
                        MainSql("insert into SQLServers (sqls_typ, sqls_status, sqls_nazwa) values ('Comarch ERP Optima', 1, 'T7-Serwer')")
                        ' The subqueries link the firm to the newest Płatnik and server rows just
                        ' inserted, with payer 4.
                        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status, frm_typ_erp, frm_baza_erp_nazwa, frm_bazaplatnik_id, frm_id_platnik_w_bazie, frm_id_erp_bazy_konf)
                               values ('T7-Delta', '7770000004', 1, 'Comarch ERP Optima', 'CDN_Delta', (select max(pl_id) from BazyPlatnik where pl_nazwa = 'T7-Płatnik'), 4, (select max(sqls_id) from SQLServers where sqls_nazwa = 'T7-Serwer'))")
                        OpenFirms(f)
                        f.Kontrahenci1.txtKontrahent.Text = "T7-Delta"
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        f.Kontrahenci1.dgvListaFirm.CurrentCell = FirmRows(f)(0).Cells(4)
                        Assert.Equal(0, ClickClosingMessages(f.Kontrahenci1.btnEditKontrahent))
                        Dim ed = f.Kontrahenci1.Kontrahenci_edit1
                        Assert.Equal("T7-Płatnik", ed.txtPlatnikBazaNazwa.Text)
                        ' The editor opens the stored Płatnik database and shows payer 4's name,
                        ' with both of its payers listed.
                        Assert.Equal("Delta sp", ed.txtBazaPlatnik.Text)
                        Assert.Equal(2, ed.txtBazaPlatnik.Items.Count)
                        Assert.Equal("T7-Serwer", ed.txtNazwaSerweraERP.Text)
                        Assert.Equal("CDN_Delta", ed.txtBazaERPNazwa.Text)

                        ' Index 1 is payer 5, which the save stores as the firm's payer id.
                        ed.txtBazaPlatnik.SelectedIndex = 1
                        ed.txtEmail.Text = "delta@example.test"
                        Assert.Equal(0, ClickClosingMessages(ed.btnZapisz))
                        ' The save keeps the firm's server link while it changes the payer and the
                        ' e-mail.
                        Assert.Equal("delta@example.test|5|T7-Serwer", MainSql("select frm_mail_glowny + '|' + convert(varchar, frm_id_platnik_w_bazie) + '|' + sqls_nazwa from Firmy, SQLServers where frm_id_erp_bazy_konf = sqls_id and frm_akronim = 'T7-Delta'"))

                        ' A payer id that the Płatnik database doesn't hold still opens the panel.
                        MainSql("update Firmy set frm_id_platnik_w_bazie = 9 where frm_akronim = 'T7-Delta'")
                        ' The list is reloaded, so the grid holds the changed payer id.
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        f.Kontrahenci1.dgvListaFirm.CurrentCell = FirmRows(f)(0).Cells(4)
                        Assert.Equal(0, ClickClosingMessages(f.Kontrahenci1.btnEditKontrahent))
                        Assert.True(ed.Visible)
                        Assert.Equal(2, ed.txtBazaPlatnik.Items.Count)

                        ' The firm opened next, with a payer id but no Płatnik database and no ERP type, is saved with its own.
                        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status, frm_typ_erp, frm_id_platnik_w_bazie) values ('T7-Kappa', '7770000005', 1, '', 7)")
                        f.Kontrahenci1.txtKontrahent.Text = "T7-Kappa"
                        Assert.Equal(0, ClosingMessages(AddressOf f.ShowFirmList))
                        f.Kontrahenci1.dgvListaFirm.CurrentCell = FirmRows(f)(0).Cells(4)
                        Assert.Equal(0, ClickClosingMessages(f.Kontrahenci1.btnEditKontrahent))
                        ed.txtTelefon.Text = "500700800"
                        Assert.Equal(0, ClickClosingMessages(ed.btnZapisz))
                        ' The empty ERP type makes the joined value end in "|".
                        Assert.Equal("500700800|7|", MainSql("select frm_tel_glowny + '|' + convert(varchar, frm_id_platnik_w_bazie) + '|' + frm_typ_erp from Firmy where frm_akronim = 'T7-Kappa'"))
                        ' The links are removed, so later runs can insert them again under the
                        ' same names.
                        MainSql("delete from BazyPlatnik where pl_nazwa = 'T7-Płatnik'")
                        MainSql("delete from SQLServers where sqls_nazwa = 'T7-Serwer'")
                    End Sub)
        OnMaster("DROP DATABASE T7Platnik")
    End Sub

    <Fact>
    Public Sub Declarations_AddVat7ByHand_AppearsInList_EmptyTypeFilterGivesNoRows()
        WithT7Firms(Sub(f)
                        MainSql("insert into Firmy (frm_akronim, frm_nip, frm_status) values ('T7-Epsilon', '7770000005', 1)")
                        Assert.Equal(0, ClickClosingMessages(f.btnStart))
                        Dim d = f.Deklaracje21, a = f.Deklaracje21.AddDeklaracjaManual1
                        Assert.Equal(0, ClickClosingMessages(d.Guna2Button1))
                        Dim last = Now.AddMonths(-1)
                        ' The month and year boxes default to the previous month, joined as
                        ' MMyyyy.
                        Assert.Equal(last.ToString("MMyyyy"), a.cmbMc.Text & a.cmbRok.Text)
                        ' The VAT due date defaults to the 25th of the current month.
                        Assert.Equal(New Date(Now.Year, Now.Month, 25), a.VATtermin.Value.Date)
                        ' With no firm chosen, saving shows one message.
                        Assert.Equal(1, ClickClosingMessages(a.btnZapisz))
                        ' The firm list holds DictionaryEntry items keyed by firm name.
                        a.txtFirma.SelectedItem = a.txtFirma.Items.Cast(Of DictionaryEntry)().Single(Function(x) x.Key = "T7-Epsilon")
                        ' A firm but no amount still ends in one message.
                        Assert.Equal(1, ClickClosingMessages(a.btnZapisz))
                        ' An amount whose box is unticked leaves nothing to save, and that is said.
                        a.chkVAT.Checked = False
                        a.txtVATkwota.Text = "1"
                        Assert.Equal(1, ClickClosingMessages(a.btnZapisz))
                        a.chkVAT.Checked = True
                        ' The amount is typed with a decimal comma and stored as 123.45.
                        a.txtVATkwota.Text = "123,45"
                        Assert.Equal(0, ClickClosingMessages(a.btnZapisz))
                        Assert.False(a.Visible)

                        d.txtKontrahent.Text = "T7-Epsilon"
                        d.change_filter()
                        Dim row = Assert.Single(d.dgvListaDeklaracje.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow))
                        ' Cells 1 to 3 hold the declaration type, the MMyyyy period and the due
                        ' date as yyyy-MM-dd text.
                        Assert.Equal({"VAT7", last.ToString("MMyyyy"), Now.ToString("yyyy-MM") & "-25"}, {1, 2, 3}.Select(Function(i) CStr(row.Cells(i).Value)))
                        Assert.Equal(123.45D, row.Cells(4).Value)

                        ' Unticking all seven type boxes leaves the filter no type to show.
                        For Each c In {d.chkDRA, d.chkVAT, d.chkPIT4, d.chkPIT5, d.chkPIT5L, d.chkPPE, d.chkCIT8}
                            c.Checked = False
                        Next
                        Assert.Equal(0, ClosingMessages(AddressOf d.change_filter))
                        Assert.Equal(0, d.dgvListaDeklaracje.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                    End Sub)
    End Sub

    <Fact>
    Public Sub EmailTemplates_ShowStoredText_AndSaveEditedText()
        UseMainDatabase()
        WithForm1(Sub(f)
                      f.btnKonfiguracja.PerformClick()
                      f.Ustawienia1.btnEmail.PerformClick()
                      ' Each tuple pairs a template's ust_typ with its menu button, its text box
                      ' and its save button.
                      Dim screens = {Tuple.Create(1, f.EmailUstawienia1.btnSzablonZUS, f.EmailZUSTemplate1.rtbHTMLemailZUS, DirectCast(f.EmailZUSTemplate1.Guna2Button5, Button)),
                                     Tuple.Create(2, f.EmailUstawienia1.btnSzablonPodatki, f.EmailPODATKITemplate1.rtbHTMLemailPODATKI, DirectCast(f.EmailPODATKITemplate1.Guna2Button5, Button))}
                      For Each s In screens
                          ' The stored text is read before the screen opens, so it can be compared
                          ' with what the box shows.
                          Dim stored = CStr(MainSql("select ust_wartosc from Ustawienia where ust_typ = ?", s.Item1))
                          Assert.Equal(0, ClickClosingMessages(s.Item2))
                          Assert.Equal(stored, s.Item3.Text)
                          s.Item3.Text = stored & "<p>T7</p>"
                          Assert.Equal(0, ClickClosingMessages(s.Item4))
                          Assert.Equal(stored & "<p>T7</p>", MainSql("select ust_wartosc from Ustawienia where ust_typ = ?", s.Item1))
                          ' The original text is written back for later tests and runs.
                          MainSql("update Ustawienia set ust_wartosc = ? where ust_typ = ?", stored, s.Item1)
                      Next
                  End Sub)
    End Sub

    <Fact>
    Public Sub SmsSettings_RequireAllFields_ThenSave301To303AndTickSms()
        UseMainDatabase()
        WithForm1(Sub(f)
                      ' The three SMS settings are kept, so the loop at the end can restore them.
                      Dim before = {301, 302, 303}.Select(Function(t) MainSql("select ust_wartosc from Ustawienia where ust_typ = ?", t)).ToArray()
                      ' Unticking the box first lets the test see the save tick it again.
                      f.CheckSystemControl1.chkSMS.Checked = False
                      f.btnKonfiguracja.PerformClick()
                      f.Ustawienia1.btnEmail.PerformClick()
                      Assert.Equal(0, ClickClosingMessages(f.EmailUstawienia1.btnSMS))
                      Dim s = f.SmsSettings1
                      s.txtToken.Text = "token-testowy-123"
                      s.txtNadawca.Text = "Biuro"
                      s.txtSzablonSMS.Text = ""
                      ' An empty template is refused with one message, and the SMS box stays
                      ' unticked.
                      Assert.Equal(1, ClickClosingMessages(s.Guna2Button5))
                      Assert.False(f.CheckSystemControl1.chkSMS.Checked)
                      s.txtSzablonSMS.Text = "Deklaracja [TYP]"
                      Assert.Equal(0, ClickClosingMessages(s.Guna2Button5))
                      Assert.True(f.CheckSystemControl1.chkSMS.Checked)
                      ' Each alias picks the single row of one type, so the join gives one joined
                      ' string.
                      Assert.Equal("token-testowy-123|Biuro|Deklaracja [TYP]", MainSql("select u1.ust_wartosc + '|' + u2.ust_wartosc + '|' + u3.ust_wartosc from Ustawienia u1, Ustawienia u2, Ustawienia u3 where u1.ust_typ = 301 and u2.ust_typ = 302 and u3.ust_typ = 303"))
                      For i = 0 To 2
                          ' The settings saved before the test are written back in the order 301
                          ' to 303.
                          MainSql("update Ustawienia set ust_wartosc = ? where ust_typ = ?", before(i), 301 + i)
                      Next
                  End Sub)
    End Sub
End Class
