Imports System.Reflection

''' <summary>Enters values as a user does: the field's text, then its binding written as when the field is left.</summary>
Public Module Input
    Public Sub Type(ByVal field As Control, ByVal text As String)
        field.Text = text
        For Each b As Binding In field.DataBindings
            b.WriteValue()
        Next
    End Sub

    ''' <summary>Raises the control's event as Windows Forms does ("KeyPress", "Enter", "Leave", "LostFocus").</summary>
    Public Sub Raise(ByVal field As Control, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(field, New Object() {e})
    End Sub

    ''' <summary>Presses a key in the field; True when the field lets it through.</summary>
    Public Function Key(ByVal field As Control, ByVal c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        Raise(field, "KeyPress", e)
        Return Not e.Handled
    End Function

    ''' <summary>Edits one grid cell: the cell is entered, typed into and left.</summary>
    Public Sub Cell(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    ''' <summary>The Tab control on the selected page of NJA000G02.</summary>
    Public Function Yosiki() As Tab
        Return CType(NJA000G02.DefInstance.TabControl1.SelectedTab.Controls(0), Tab)
    End Function

    ''' <summary>Fills the selected NJA000G02 tab with a person whose statement passes the checks.</summary>
    Public Sub YosikiPerson(ByVal number As String, ByVal name As String)
        Dim t As Tab = Yosiki()
        Dim month As Date = Now.AddMonths(-1)
        Type(t.txtYear, month.Year.ToString)
        Type(t.txtMonth, month.Month.ToString)
        Type(t.txtHokenNum, "131011")
        Type(t.txtHihokenNum, number)
        Type(t.txtName, name)
        Type(t.txtBirthYear, "1940")
        Type(t.txtBirthMonth, "1")
        Type(t.txtBirthDay, "1")
        t.rbtGender1.Checked = True
        t.rbtKaigodo1.Checked = True
        Type(t.txtNinteiStrYear, "2020")
        Type(t.txtNinteiStrMonth, "4")
        Type(t.txtNinteiStrDay, "1")
        Type(t.txtNinteiEndYear, "2030")
        Type(t.txtNinteiEndMonth, "3")
        Type(t.txtNinteiEndDay, "31")
        Type(t.txtJigyoNum, "1312345678")
        Type(t.txtServiceCode, "17")
        Type(t.txtServiceDays, "1")
        Cell(t.dgvKyuhu, 0, 0, "福祉用具貸与" & Right(number, 1))
        Cell(t.dgvKyuhu, 0, 1, "171001")
        Cell(t.dgvKyuhu, 0, 2, "250")
        Cell(t.dgvKyuhu, 0, 3, "4")
        Cell(t.dgvKyuhu, 0, 4, "1000")
        Cell(t.dgvKyuhu, 0, 7, "A")
    End Sub

    ''' <summary>The TabD control on the selected page of NJA000G03.</summary>
    Public Function Doct() As TabD
        Return CType(NJA000G03.DefInstance.TabControl1.SelectedTab.Controls(0), TabD)
    End Function

    ''' <summary>Fills the selected NJA000G03 tab with a claim that passes the checks, totalled by 集計.</summary>
    Public Sub DoctPerson(ByVal number As String, ByVal name As String)
        Dim t As TabD = Doct()
        Type(t.txtHokenNum, "131011")
        Type(t.txtHihokenNum, number)
        Type(t.txtName, name)
        Type(t.txtBirthYear, "1940")
        Type(t.txtBirthMonth, "1")
        Type(t.txtBirthDay, "1")
        t.rbtGender1.Checked = True
        Type(t.txtJigyoNum, "1312345678")
        For Each d As String In {"Request", "Create", "Send"}
            Type(common.FindControl(t, "txt" & d & "Year"), "2026")
            Type(common.FindControl(t, "txt" & d & "Month"), "11")
            Type(common.FindControl(t, "txt" & d & "Day"), "2")
        Next
        t.rbtAtHome.Checked = True
        t.rbtCreate.Checked = True
        Type(t.txtKingaku, "5000")
        Type(t.txtSindanPoints, "100")
        Type(t.txtXrayPoints, "50")
        Type(t.txtTax, "650")
        NJA000G03.DefInstance.btnCount.PerformClick()
    End Sub

    ''' <summary>The tabs' captions, "number/name" each, joined by "|".</summary>
    Public Function Captions(ByVal tabs As TabControl) As String
        Return String.Join("|", From p As TabPage In tabs.TabPages Select p.Text.Replace(vbCr, "").Replace(vbLf, "/"))
    End Function

    ''' <summary>Which pages are visible, "True" or "False" each, joined by "/".</summary>
    Public Function PagesShown(ByVal tabs As TabControl) As String
        Return String.Join("/", From p As TabPage In tabs.TabPages Select p.Visible)
    End Function

    ''' <summary>The names and tooltips of the fields a check turned magenta.</summary>
    Public Function Faults(ByVal t As Control) As String
        Dim found As New List(Of String)
        For Each c As Control In t.Controls
            If c.BackColor = Drawing.Color.Magenta Then found.Add(c.Name)
            If TypeOf c Is DataGridView Then
                For Each row As DataGridViewRow In CType(c, DataGridView).Rows
                    For Each gridCell As DataGridViewCell In row.Cells
                        If gridCell.Style.BackColor = Drawing.Color.Magenta Then found.Add(String.Format("{0}({1},{2})", c.Name, row.Index, gridCell.ColumnIndex))
                    Next
                Next
            End If
            Dim inner As String = Faults(c)
            If inner <> "" Then found.Add(inner)
        Next
        Return String.Join(",", found)
    End Function
End Module
