''' <summary>
''' Dialog that builds a new multi-curve chart from existing curves and saves it to MySQL. Load must
''' run first: it reads the form Tag ("count;table"), builds the columns of both grids and fills
''' DG_AddGraphs from ChartSettingsDialog rows that have no collection. While this happens fg_load
''' is raised, so the grid edit handlers ignore the events fired. DG_AddGraphs keeps every per-curve
''' setting in hidden columns; Bt_Add copies the selected rows into DG_AddedGraphs, which shows a
''' smaller set plus an axis combo. Apply hands the table name from the Tag to SaveNewGraph, which
''' creates database and table if needed, refuses a collection name already present, then writes one
''' row per added curve.
''' </summary>
Public Class FormAddGraph
    ''' <summary>
    ''' True while the form loads, so the CellValueChanged and CellBeginEdit handlers return at once
    ''' instead of reacting to cells being filled in code; FormAddGraph_Load clears it as its last
    ''' step.
    ''' </summary>
    Dim fg_load As Boolean = True
    ''' <summary>
    ''' Table suffix read from the second Tag field; SaveNewGraph works on the table chart_ followed
    ''' by this value.
    ''' </summary>
    Dim tb_name As String = ""
    ''' <summary>
    ''' Numeric value of a width or min/max cell, stored by DG_AddedGraphs_CellBeginEdit just before
    ''' that cell enters edit mode.
    ''' </summary>
    Dim old_val As Single
    Private Sub ExitToolStripButton_Click(sender As Object, e As EventArgs) Handles ExitToolStripButton.Click
        ' Closing drops the curves collected in DG_AddedGraphs; they exist only in the grid until
        ' Apply writes them.
        Me.Close()
    End Sub
    Private Sub FormAddGraph_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Raised again here so that a form loaded a second time also keeps the edit handlers quiet
        ' until both grids are built and filled.
        fg_load = True
        'Carica dizionario
        Me.Text = Dizionario.StringaTesto1(4450)
        ApplyToolStripButton.Text = Dizionario.StringaTesto(3308)
        ExitToolStripButton.Text = Dizionario.StringaTesto(3374)
        Lb_Name_Collection.Text = Dizionario.StringaTesto(741)
        Lb_Col_Collection.Text = Dizionario.StringaTesto(742)
        ' The add and remove buttons and the two axis check boxes get no caption text.
        Bt_Add.Text = ""
        Bt_Del.Text = ""
        CB_1Axis.Text = ""
        CB_2Axis.Text = ""

        Label3.Text = Dizionario.StringaTesto(743)
        Label4.Text = Dizionario.StringaTesto(727)
        Label5.Text = Dizionario.StringaTesto(728)
        Lb_Auto.Text = Dizionario.StringaTesto(731)
        Lb_MIN.Text = Dizionario.StringaTesto(732)
        Lb_MAX.Text = Dizionario.StringaTesto(733)

        ' The caller must put "count;table" in Tag; for example "12;line1" gives param(0) = "12"
        ' and param(1) = "line1". A Tag without a semicolon leaves param(1) out of range and Load
        ' throws, and a Nothing Tag fails on ToString.
        Dim param() As String = Me.Tag.ToString.Trim.Split(Convert.ToChar(";"))
        ' The count parsed here does not last: SetValuesInDataGridView recounts the source rows
        ' and overwrites Variabili.NumeroMisure.
        Variabili.NumeroMisure = Convert.ToInt32(param(0).Trim)

        ' Kept in a field because ApplyToolStripButton_Click reads it later, after Load has
        ' returned.
        tb_name = param(1).Trim

        ' Columns must exist before SetValuesInDataGridView runs, because it addresses every cell
        ' by column name.
        Call InitDG_AddGraphs()

        Call InitDG_AddedGraphs()

        'Carico il DGV con le colonne misurate
        Call SetValuesInDataGridView()
        ' Docking is set after the grids are filled; it affects only layout.
        Call InitPanel()

        ' From here on, cell edits reach the CellValueChanged and CellBeginEdit handlers.
        fg_load = False

    End Sub
    Private Sub InitPanel()

        ' With Panel1 docked to the top and Panel2 set to Fill, Panel2 takes whatever client area
        ' Panel1 leaves, so it grows and shrinks with the form.
        Panel1.Dock = DockStyle.Top
        Panel2.Dock = DockStyle.Fill

    End Sub
    ''' <summary>
    ''' Rebuilds the source grid's columns from scratch: one visible curve-text column and hidden
    ''' columns that carry every per-curve setting, so Bt_Add_Click and SaveNewGraph can read them
    ''' by name. Name lookup in a DataGridView column collection ignores case, which is why the
    ''' lowercase names used in SetValuesInDataGridView still find these columns.
    ''' </summary>
    Private Sub InitDG_AddGraphs()

        ' Rows are cleared before columns so a second call starts from an empty grid.
        DG_AddGraphs.Rows.Clear()
        DG_AddGraphs.Columns.Clear()

        ' Col_index is only the display position; Cells(n) and e.ColumnIndex count columns in the
        ' order of the Columns.Add calls below, which differs from these positions.
        Dim Col_index As Integer = 1
        Dim Col_Data As DataGridViewTextBoxColumn
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_CurveName"
        Col_Data.HeaderText = Dizionario.StringaTesto1(2632)
        ' The curve name is the row's key: Bt_Add_Click uses it to skip curves already added, and
        ' SaveNewGraph uses it to find the source row again.
        Col_Data.ReadOnly = True
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Visible = False
        End With

        Col_index = 2
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_CurveText"
        Col_Data.HeaderText = Dizionario.StringaTesto1(2632)
        Col_Data.ReadOnly = True
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' The only column this grid shows; all other columns stay hidden and act as storage.
            .Visible = True
        End With

        Col_index = 0
        Dim Col_checkbox As DataGridViewCheckBoxColumn
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_ShowCurve"
        Col_checkbox.HeaderText = Dizionario.StringaTesto1(4452)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 3
        Dim Col_Color As DataGridViewButtonColumn
        Col_Color = New DataGridViewButtonColumn
        Col_Color.Name = "Col_CurveColor"
        ' Flat style lets the button cell show its Style.BackColor, and the curve colour is kept
        ' in that style rather than in the cell Value.
        Col_Color.FlatStyle = FlatStyle.Flat
        Col_Color.HeaderText = Dizionario.StringaTesto1(2638)
        Col_Color.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Color)
        With DG_AddGraphs.Columns(Col_Color.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 4
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_CurveWidth"
        Col_Data.HeaderText = Dizionario.StringaTesto1(4454)
        Col_Data.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 10
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_ShowMarker"
        Col_checkbox.HeaderText = Dizionario.StringaTesto1(4455)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 5
        Col_Data = New DataGridViewTextBoxColumn
        ' Only curves with an empty collection are loaded, so this column is empty on every row
        ' here; the name is given only at save time, in the added grid.
        Col_Data.Name = "Col_Collection"
        Col_Data.HeaderText = Dizionario.StringaTesto1(4456)
        Col_Data.ReadOnly = True
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Visible = False
        End With

        'FIRST_AXIS
        Col_index = 6
        ' Each axis group (first, second, new) has a flag, an autoscale flag and a min and max
        ' value, loaded from the matching Variabili arrays.
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_FirstAxis"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(727)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 7
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_FirstAxis_Autoscale"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(731)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 8
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_FirstAxis_Min"
        Col_Data.HeaderText = Dizionario.StringaTesto(732)
        Col_Data.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 9
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_FirstAxis_Max"
        Col_Data.HeaderText = Dizionario.StringaTesto(733)
        Col_Data.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        'SECOND_AXIS
        Col_index = 11
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_SecondAxis"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(728)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 12
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_SecondAxis_Autoscale"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(731)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 13
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_SecondAxis_Min"
        Col_Data.HeaderText = Dizionario.StringaTesto(732)
        Col_Data.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 14
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_SecondAxis_Max"
        Col_Data.HeaderText = Dizionario.StringaTesto(733)
        Col_Data.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        'NEW_AXIS
        Col_index = 15
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_NewAxis"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(729)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 16
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_NewAxis_Autoscale"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(731)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 17
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_NewAxis_Min"
        Col_Data.HeaderText = Dizionario.StringaTesto(732)
        Col_Data.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 18
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_NewAxis_Max"
        Col_Data.HeaderText = Dizionario.StringaTesto(733)
        Col_Data.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 19
        Col_checkbox = New DataGridViewCheckBoxColumn
        ' Multichart flag of the source curve; SaveNewGraph overwrites it with True on every added
        ' row before writing.
        Col_checkbox.Name = "Col_Multichart"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(730)
        Col_checkbox.ReadOnly = False
        DG_AddGraphs.Columns.Add(Col_checkbox)
        With DG_AddGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        'tipo e unita' di misura della curva (nascoste)
        For Each nome As String In {"Col_TypeMeas", "Col_UnitMeas"}
            Col_Data = New DataGridViewTextBoxColumn
            Col_Data.Name = nome
            Col_Data.ReadOnly = True
            Col_Data.Visible = False
            DG_AddGraphs.Columns.Add(Col_Data)
        Next

        Col_index = 22
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_Dummy"
        Col_Data.HeaderText = ""
        Col_Data.ReadOnly = True
        DG_AddGraphs.Columns.Add(Col_Data)
        With DG_AddGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        ' Col_CurveText takes all spare width, since it is the only visible column in this grid.
        DG_AddGraphs.Columns("Col_CurveText").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' FullRowSelect is required: Bt_Add_Click works only from SelectedRows, which stays empty
        ' when the user selects single cells.
        DG_AddGraphs.SelectionMode = DataGridViewSelectionMode.FullRowSelect

    End Sub

    ''' <summary>
    ''' Builds the target grid's columns. Names match DG_AddGraphs so Bt_Add_Click can copy values
    ''' name by name, but the three axis flags become button columns, and a combo column with its
    ''' own autoscale, min and max columns is added for choosing the axis. Visible columns are curve
    ''' text, show curve, colour, width, show marker, the combo axis group and the filler.
    ''' </summary>
    Private Sub InitDG_AddedGraphs()

        DG_AddedGraphs.Rows.Clear()
        DG_AddedGraphs.Columns.Clear()

        Dim Col_index As Integer = 1
        Dim Col_Data As DataGridViewTextBoxColumn
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_CurveName"
        Col_Data.HeaderText = Dizionario.StringaTesto1(2632)
        Col_Data.ReadOnly = True
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Visible = False
        End With

        Col_index = 2
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_CurveText"
        Col_Data.HeaderText = Dizionario.StringaTesto1(2632)
        Col_Data.ReadOnly = True
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            ' Left visible here, unlike in the source grid, so the user sees which curves were
            ' added.
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With

        Col_index = 0
        Dim Col_checkbox As DataGridViewCheckBoxColumn
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_ShowCurve"
        Col_checkbox.HeaderText = Dizionario.StringaTesto1(4452)
        Col_checkbox.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_checkbox)
        With DG_AddedGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        Col_index = 3
        Dim Col_Color As DataGridViewButtonColumn
        Col_Color = New DataGridViewButtonColumn
        Col_Color.Name = "Col_CurveColor"
        ' As in the source grid, the colour is carried in Style.BackColor, copied there by
        ' Bt_Add_Click.
        Col_Color.FlatStyle = FlatStyle.Flat
        Col_Color.HeaderText = Dizionario.StringaTesto1(2638)
        Col_Color.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_Color)
        With DG_AddedGraphs.Columns(Col_Color.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        Col_index = 4
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_CurveWidth"
        Col_Data.HeaderText = Dizionario.StringaTesto1(4454)
        ' Editable; before an edit starts, CellBeginEdit stores the current number in old_val.
        Col_Data.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        Col_index = 10
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_ShowMarker"
        Col_checkbox.HeaderText = Dizionario.StringaTesto1(4455)
        Col_checkbox.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_checkbox)
        With DG_AddedGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        Col_index = 5
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_Collection"
        Col_Data.HeaderText = Dizionario.StringaTesto1(4456)
        Col_Data.ReadOnly = True
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Hidden; SaveNewGraph fills it from Tb_Col_Collection just before inserting.
            .Visible = False
        End With

        'FIRST_AXIS
        Col_index = 6
        Dim Col_btnFirstAxis As DataGridViewButtonColumn
        ' A button column here, but Bt_Add_Click still copies the source Boolean into its Value
        ' and reads it back with Convert.ToBoolean.
        Col_btnFirstAxis = New DataGridViewButtonColumn
        Col_btnFirstAxis.Name = "Col_FirstAxis"
        Col_btnFirstAxis.HeaderText = Dizionario.StringaTesto(727)
        Col_btnFirstAxis.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_btnFirstAxis)
        With DG_AddedGraphs.Columns(Col_btnFirstAxis.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 7
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_FirstAxis_Autoscale"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(731)
        Col_checkbox.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_checkbox)
        With DG_AddedGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 8
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_FirstAxis_Min"
        Col_Data.HeaderText = Dizionario.StringaTesto(732)
        Col_Data.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 9
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_FirstAxis_Max"
        Col_Data.HeaderText = Dizionario.StringaTesto(733)
        Col_Data.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        'SECOND_AXIS
        Col_index = 11
        Dim Col_btnSecond = New DataGridViewButtonColumn
        Col_btnSecond.Name = "Col_SecondAxis"
        Col_btnSecond.HeaderText = Dizionario.StringaTesto(728)
        Col_btnSecond.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_btnSecond)
        With DG_AddedGraphs.Columns(Col_btnSecond.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 12
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_SecondAxis_Autoscale"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(731)
        Col_checkbox.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_checkbox)
        With DG_AddedGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 13
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_SecondAxis_Min"
        Col_Data.HeaderText = Dizionario.StringaTesto(732)
        Col_Data.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 14
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_SecondAxis_Max"
        Col_Data.HeaderText = Dizionario.StringaTesto(733)
        Col_Data.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        'NEW_AXIS
        Col_index = 15
        Dim Col_btnNew As DataGridViewButtonColumn
        Col_btnNew = New DataGridViewButtonColumn
        ' Spelled Col_Newaxis, yet lookups such as Cells("Col_NewAxis") still resolve because
        ' column name lookup ignores case.
        Col_btnNew.Name = "Col_Newaxis"
        Col_btnNew.HeaderText = Dizionario.StringaTesto(729)
        Col_btnNew.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_btnNew)
        With DG_AddedGraphs.Columns(Col_btnNew.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
            .DefaultCellStyle.BackColor = Color.WhiteSmoke
        End With

        Col_index = 16
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_NewAxis_Autoscale"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(731)
        Col_checkbox.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_checkbox)
        With DG_AddedGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.BackColor = Color.WhiteSmoke
            .Visible = False
        End With

        Col_index = 17
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_NewAxis_Min"
        Col_Data.HeaderText = Dizionario.StringaTesto(732)
        Col_Data.ReadOnly = False
        Col_Data.DefaultCellStyle.BackColor = Color.WhiteSmoke
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 18
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_NewAxis_Max"
        Col_Data.HeaderText = Dizionario.StringaTesto(733)
        Col_Data.ReadOnly = False
        Col_Data.DefaultCellStyle.BackColor = Color.WhiteSmoke
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Visible = False
        End With

        Col_index = 19
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_Multichart"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(730)
        Col_checkbox.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_checkbox)
        With DG_AddedGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Visible = False
        End With

        Col_index = 22
        ' Axis choice for each added curve. Its three items are the same dictionary texts used as
        ' the axis headers (727, 728, 729). A combo cell whose Value is not one of its items
        ' raises the grid's DataError when drawn, so anything written to Col_ComboAxis must match
        ' one of these strings exactly, as Bt_Add_Click does.
        Dim col_combobox As New DataGridViewComboBoxColumn
        col_combobox.Name = "Col_ComboAxis"
        col_combobox.HeaderText = Dizionario.StringaTesto(720)
        col_combobox.ReadOnly = False
        col_combobox.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        col_combobox.Items.Clear()
        col_combobox.Items.Add(Dizionario.StringaTesto(727)) 'First Axis
        col_combobox.Items.Add(Dizionario.StringaTesto(728)) 'Second Axis
        col_combobox.Items.Add(Dizionario.StringaTesto(729)) 'New Axis
        DG_AddedGraphs.Columns.Add(col_combobox)
        With DG_AddedGraphs.Columns(col_combobox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        Col_index = 23
        Col_checkbox = New DataGridViewCheckBoxColumn
        Col_checkbox.Name = "Col_ComboAxis_Autoscale"
        Col_checkbox.HeaderText = Dizionario.StringaTesto(731)
        Col_checkbox.ReadOnly = False
        DG_AddedGraphs.Columns.Add(Col_checkbox)
        With DG_AddedGraphs.Columns(Col_checkbox.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.BackColor = Color.WhiteSmoke
        End With

        Col_index = 24
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_ComboAxis_Min"
        Col_Data.HeaderText = Dizionario.StringaTesto(732)
        Col_Data.ReadOnly = False
        Col_Data.DefaultCellStyle.BackColor = Color.WhiteSmoke
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        Col_index = 25
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_ComboAxis_Max"
        Col_Data.HeaderText = Dizionario.StringaTesto(733)
        Col_Data.ReadOnly = False
        Col_Data.DefaultCellStyle.BackColor = Color.WhiteSmoke
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = False
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        Col_index = 26
        Col_Data = New DataGridViewTextBoxColumn
        Col_Data.Name = "Col_Dummy"
        Col_Data.HeaderText = ""
        Col_Data.ReadOnly = True
        DG_AddedGraphs.Columns.Add(Col_Data)
        With DG_AddedGraphs.Columns(Col_Data.Name)
            .DisplayIndex = Col_index
            .ReadOnly = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
        End With

        ' The empty Col_Dummy column absorbs leftover width, so the real columns keep their own
        ' sizes.
        DG_AddedGraphs.Columns("Col_Dummy").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' CellSelect lets single cells be edited and clicked; this grid is never read through
        ' SelectedRows.
        DG_AddedGraphs.SelectionMode = DataGridViewSelectionMode.CellSelect

    End Sub

    ''' <summary>
    ''' Fills DG_AddGraphs from the grid of ChartSettingsDialog and the per-curve arrays in
    ''' Variabili, in two passes. The first counts source rows whose col_collection is empty and
    ''' stores that count in Variabili.NumeroMisure; the second copies those rows in order. Target
    ''' row n reads array entries at source index i. Example: source rows 0 to 4 with collections
    ''' "", "A", "", "", "B" give a count of 3, and target rows 0, 1, 2 take data from source rows
    ''' 0, 2 and 3.
    ''' </summary>
    Private Sub SetValuesInDataGridView()
        DG_AddGraphs.Rows.Clear()
        Variabili.NumeroMisure = 0
        ' My.Forms gives the default instance of ChartSettingsDialog; its DG_SetupGraphs must
        ' already hold rows, or both passes find nothing.
        With My.Forms.ChartSettingsDialog
            For i = 0 To .DG_SetupGraphs.Rows.Count - 1
                If .DG_SetupGraphs.Rows(i).Cells("col_collection").Value.ToString = "" Then
                    Variabili.NumeroMisure = Variabili.NumeroMisure + 1
                End If
            Next
        End With

        ' With no free curves the grid stays empty and the indexing of Rows(n) below is skipped.
        If Variabili.NumeroMisure = 0 Then Exit Sub

        ' All rows are created in one call, which is why the second pass writes into Rows(n)
        ' instead of adding rows.
        DG_AddGraphs.Rows.Add(Variabili.NumeroMisure)

        Dim n As Integer = 0
        With My.Forms.ChartSettingsDialog
            For i = 0 To .DG_SetupGraphs.Rows.Count - 1

                ' Same test as the counting pass, so n reaches exactly NumeroMisure and never goes
                ' past the rows created.
                If .DG_SetupGraphs.Rows(i).Cells("col_collection").Value.ToString = "" Then

                    'intestazione riga con numero painting/categoria
                    DG_AddGraphs.Rows(n).HeaderCell.Value = .DG_SetupGraphs.Rows(i).HeaderCell.Value

                    'colonna nome curva
                    DG_AddGraphs.Rows(n).Cells("col_curvename").Value = .DG_SetupGraphs.Rows(i).Cells("Col_CurveName").Value

                    'colonna testo curva
                    DG_AddGraphs.Rows(n).Cells("col_curvetext").Value = .DG_SetupGraphs.Rows(i).Cells("Col_CurveText").Value

                    'colonna nome collezione
                    DG_AddGraphs.Rows(n).Cells("col_collection").Value = .DG_SetupGraphs.Rows(i).Cells("Col_Collection").Value

                    'colonna show curva
                    DG_AddGraphs.Rows(n).Cells("col_showcurve").Value = Variabili.fg_ShowCurve(i)

                    'colonna colore curva
                    DG_AddGraphs.Rows(n).Cells("col_curvecolor").Style.BackColor = Variabili.colorCurve(i)

                    'colonna spessore curva
                    DG_AddGraphs.Rows(n).Cells("col_curvewidth").Value = Variabili.curveWidth(i)

                    'colonna show marker
                    DG_AddGraphs.Rows(n).Cells("col_showmarker").Value = Variabili.fg_ShowMarker(i)

                    'colonna first axis
                    DG_AddGraphs.Rows(n).Cells("col_firstaxis").Value = Variabili.fg_FirstAxis(i)

                    'colonna first axis autoscale
                    DG_AddGraphs.Rows(n).Cells("col_firstaxis_autoscale").Value = Variabili.fg_FirstAxis_AutoScale(i)

                    'colonna first axis min
                    DG_AddGraphs.Rows(n).Cells("col_firstaxis_min").Value = Variabili.valMin_FirstAxis(i)

                    'colonna first axis max
                    DG_AddGraphs.Rows(n).Cells("col_firstaxis_max").Value = Variabili.valMax_FirstAxis(i)

                    'colonna second axis
                    DG_AddGraphs.Rows(n).Cells("col_secondaxis").Value = Variabili.fg_SecondAxis(i)

                    'colonna second axis autoscale
                    DG_AddGraphs.Rows(n).Cells("col_secondaxis_autoscale").Value = Variabili.fg_SecondAxis_AutoScale(i)

                    'colonna second axis min
                    DG_AddGraphs.Rows(n).Cells("col_secondaxis_min").Value = Variabili.valMin_SecondAxis(i)

                    'colonna second axis max
                    DG_AddGraphs.Rows(n).Cells("col_secondaxis_max").Value = Variabili.valMax_SecondAxis(i)

                    'colonna new axis
                    DG_AddGraphs.Rows(n).Cells("col_newaxis").Value = Variabili.fg_NewAxis(i)

                    'colonna new axis autoscale
                    DG_AddGraphs.Rows(n).Cells("col_newaxis_autoscale").Value = Variabili.fg_NewAxis_AutoScale(i)

                    'colonna new axis min
                    DG_AddGraphs.Rows(n).Cells("col_newaxis_min").Value = Variabili.valMin_NewAxis(i)

                    'colonna new axis max
                    DG_AddGraphs.Rows(n).Cells("col_newaxis_max").Value = Variabili.valMax_NewAxis(i)

                    'colonna multi chart
                    DG_AddGraphs.Rows(n).Cells("col_multichart").Value = Variabili.fg_MultiChart(i)

                    'colonna type measure 
                    DG_AddGraphs.Rows(n).Cells("col_typemeas").Value = Variabili.type_meas(i)

                    'colonna unit measure 
                    DG_AddGraphs.Rows(n).Cells("col_unitmeas").Value = Variabili.unit_meas(i)

                    ' n moves only for copied rows, while i walks every source row, so the two
                    ' indexes drift apart after each row that is skipped.
                    n = n + 1
                End If
            Next
        End With

        ' Forces a repaint, so RowPostPaint runs again and draws the icons on the new rows.
        DG_AddGraphs.Invalidate()

    End Sub
    ''' <summary>
    ''' Copies each selected row of DG_AddGraphs into DG_AddedGraphs, unless a row with the same
    ''' Col_CurveName is already there. Pressing Add twice on the same selection therefore adds
    ''' nothing the second time. Each new row also gets its Col_ComboAxis preset from the first axis
    ''' flag that is true, checked in the order first, second, new.
    ''' </summary>
    Private Sub Bt_Add_Click(sender As Object, e As EventArgs) Handles Bt_Add.Click
        For id_sel_row = 0 To DG_AddGraphs.SelectedRows.Count - 1 Step 1

            ' Linear scan of the target grid by curve name; Exit For stops at the first match.
            Dim found As Boolean = False
            For id = 0 To DG_AddedGraphs.Rows.Count - 1 Step 1
                If DG_AddedGraphs.Rows(id).Cells("Col_CurveName").Value.ToString = DG_AddGraphs.SelectedRows(id_sel_row).Cells("Col_CurveName").Value.ToString Then
                    found = True
                    Exit For
                End If
            Next
            If found = False Then
                ' Rows.Add returns the index of the new row, which every cell write below uses.
                Dim id As Integer = Me.DG_AddedGraphs.Rows.Add()
                For i = 0 To DG_AddGraphs.Columns.Count - 1 Step 1
                    With DG_AddGraphs
                        DG_AddedGraphs.Rows(id).Cells("Col_CurveName").Value = .SelectedRows(id_sel_row).Cells("Col_CurveName").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_CurveText").Value = .SelectedRows(id_sel_row).Cells("Col_CurveText").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_Collection").Value = .SelectedRows(id_sel_row).Cells("Col_Collection").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_ShowCurve").Value = .SelectedRows(id_sel_row).Cells("Col_ShowCurve").Value
                        ' The colour travels in the cell style, not in the value.
                        DG_AddedGraphs.Rows(id).Cells("Col_CurveColor").Style.BackColor = .SelectedRows(id_sel_row).Cells("Col_CurveColor").Style.BackColor
                        DG_AddedGraphs.Rows(id).Cells("Col_CurveWidth").Value = .SelectedRows(id_sel_row).Cells("Col_CurveWidth").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_ShowMarker").Value = .SelectedRows(id_sel_row).Cells("Col_ShowMarker").Value

                        DG_AddedGraphs.Rows(id).Cells("Col_FirstAxis").Value = .SelectedRows(id_sel_row).Cells("Col_FirstAxis").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_FirstAxis_Autoscale").Value = .SelectedRows(id_sel_row).Cells("Col_FirstAxis_Autoscale").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_FirstAxis_Min").Value = .SelectedRows(id_sel_row).Cells("Col_FirstAxis_Min").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_FirstAxis_Max").Value = .SelectedRows(id_sel_row).Cells("Col_FirstAxis_Max").Value

                        DG_AddedGraphs.Rows(id).Cells("Col_SecondAxis").Value = .SelectedRows(id_sel_row).Cells("Col_SecondAxis").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_SecondAxis_Autoscale").Value = .SelectedRows(id_sel_row).Cells("Col_SecondAxis_Autoscale").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_SecondAxis_Min").Value = .SelectedRows(id_sel_row).Cells("Col_SecondAxis_Min").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_SecondAxis_Max").Value = .SelectedRows(id_sel_row).Cells("Col_SecondAxis_Max").Value

                        DG_AddedGraphs.Rows(id).Cells("Col_NewAxis").Value = .SelectedRows(id_sel_row).Cells("Col_NewAxis").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_NewAxis_Autoscale").Value = .SelectedRows(id_sel_row).Cells("Col_NewAxis_Autoscale").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_NewAxis_Min").Value = .SelectedRows(id_sel_row).Cells("Col_NewAxis_Min").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_NewAxis_Max").Value = .SelectedRows(id_sel_row).Cells("Col_NewAxis_Max").Value
                        DG_AddedGraphs.Rows(id).Cells("Col_MultiChart").Value = .SelectedRows(id_sel_row).Cells("Col_MultiChart").Value

                        'Init default axis as first axis
                        If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_FirstAxis").Value) Then
                            ' Example: flags False, True, False skip this branch and choose the
                            ' second-axis text; with all three False the combo is left empty.
                            ' Convert.ToBoolean turns a Nothing value into False.
                            DG_AddedGraphs.Rows(id).Cells("Col_ComboAxis").Value = Dizionario.StringaTesto(727) 'First Axis
                        ElseIf Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_SecondAxis").Value) Then
                            DG_AddedGraphs.Rows(id).Cells("Col_ComboAxis").Value = Dizionario.StringaTesto(728) 'Second axis
                        ElseIf Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_NewAxis").Value) Then
                            DG_AddedGraphs.Rows(id).Cells("Col_ComboAxis").Value = Dizionario.StringaTesto(729) 'New Axis
                        End If
                    End With
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Clears the whole target grid, not only the selected rows.
    ''' </summary>
    Private Sub Bt_Del_Click(sender As Object, e As EventArgs) Handles Bt_Del.Click
        DG_AddedGraphs.Rows.Clear()
    End Sub

    ''' <summary>
    ''' The database name is fixed; the table suffix is the one read from the Tag at load.
    ''' </summary>
    Private Sub ApplyToolStripButton_Click(sender As Object, e As EventArgs) Handles ApplyToolStripButton.Click
        Call SaveNewGraph("db_renvifen", tb_name)
    End Sub

    ''' <summary>
    ''' Writes the added curves as a new chart. Checks run in order: a collection name is required,
    ''' then at least one added row; then the database and chart table are created if absent, and
    ''' the save stops if any row of the table already has this collection. Each failing step shows
    ''' its error, closes the connection and returns, so nothing is inserted unless every check
    ''' passes. Database and table names are formatted into the SQL text because MySQL parameters
    ''' cannot stand for identifiers.
    ''' </summary>
    Private Sub SaveNewGraph(db_name As String, tb_name As String)

        ' Tb_Col_Collection becomes the collection of every saved row; an empty name is rejected
        ' before any connection is opened.
        If Tb_Col_Collection.Text = "" Then
            MessageBox.Show(Dizionario.StringaTesto(735), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' With no curves added there is nothing to save, and the connection is never opened.
        If DG_AddedGraphs.Rows.Count = 0 Then
            MessageBox.Show(Dizionario.StringaTesto(737), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'Apro la connessione
        Using connection As New MySql.Data.MySqlClient.MySqlConnection(String.Format("server={0};port={1};user id={2}; password={3};Allow User Variables=True; convert zero datetime=True", Variabili.Server_MySQL_Text, Variabili.Port_MySQL_Text, Variabili.UserId_MySQL_Text, Variabili.Password_MySQL_Text))
        ' Server, port and credentials come from Variabili. Allow User Variables lets @names that
        ' are not bound parameters pass as MySQL user variables instead of raising an error. The
        ' Using block disposes the connection on every exit path, including each early Exit Sub.
        connection.Open()

        'creo il DB se non esiste
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        Try
            ' IF NOT EXISTS makes this a no-op when the database already exists; the USE that
            ' follows makes it the default for this connection.
            cmd = New MySql.Data.MySqlClient.MySqlCommand(String.Format("CREATE DATABASE IF NOT EXISTS {0};", db_name), connection)
            cmd.ExecuteNonQuery()
            'Seleziono il database 
            cmd = New MySql.Data.MySqlClient.MySqlCommand(String.Format("USE {0};", db_name), connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Closed explicitly before returning; the Using block would dispose it as well.
            connection.Close()
            Exit Sub
        End Try

        'Creo la tabella
        Dim sql As String
        Try
            ' Variabili.Template_Chart returns the SQL that prepares the chart table for this
            ' database and suffix; it runs on every save.
            sql = Variabili.Template_Chart(db_name, tb_name)
            cmd = New MySql.Data.MySqlClient.MySqlCommand(sql, connection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            connection.Close()
            Exit Sub
        End Try

        'Cerco se c'e' gia' il chart con quella col_collection
        Dim stringa_dg_SQL As String
        Dim adapter_dg As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim commandBuilder_dg As MySql.Data.MySqlClient.MySqlCommandBuilder
        Dim Tabella_dg As DataTable
        Try
            ' Duplicate check on the same chart_ table, with col_collection compared through the
            ' @collection parameter.
            stringa_dg_SQL = String.Format("SELECT * FROM {0}.chart_{1} WHERE col_collection=@collection;", db_name, tb_name)
            adapter_dg = New MySql.Data.MySqlClient.MySqlDataAdapter(stringa_dg_SQL, Variabili.MySQL_Connection)
            adapter_dg.SelectCommand.Parameters.AddWithValue("@collection", Tb_Col_Collection.Text)
            commandBuilder_dg = New MySql.Data.MySqlClient.MySqlCommandBuilder(adapter_dg)
            Tabella_dg = New DataTable
            adapter_dg.Fill(Tabella_dg)
            ' Any existing row with this collection stops the save, so a collection name can be
            ' stored only once per table.
            If Tabella_dg.Rows.Count > 0 Then
                MessageBox.Show(Dizionario.StringaTesto(3281), "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                connection.Close()
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "RenviFen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            connection.Close()
            Exit Sub
        End Try

        ' One pass per added curve; every row is stored under the same collection.
        For id = 0 To DG_AddedGraphs.Rows.Count - 1 Step 1
            'Salvo sul DB le curve aggiunte al grafico
            Dim colonne = Variabili.Template_Chart_col()

            ' The grid row is updated first, so the parameters below read the new collection, and
            ' multichart is always written as b'1'.
            DG_AddedGraphs.Rows(id).Cells("Col_collection").Value = Tb_Col_Collection.Text
            DG_AddedGraphs.Rows(id).Cells("Col_MultiChart").Value = True

            For i = 0 To DG_AddedGraphs.Columns.Count - 1 Step 1
                ' REPLACE INTO deletes any existing row with the same primary or unique key value,
                ' then inserts the new one.
                Dim sql_insert_cmd As String = String.Format("REPLACE INTO {0}.chart_{1} {2} VALUES(", db_name, tb_name, colonne)
                ' @curve_id and @curve_text are bound further down, from the same grid row, once
                ' the text is complete.
                sql_insert_cmd = sql_insert_cmd & "@curve_id,"
                sql_insert_cmd = sql_insert_cmd & "@curve_text,"

                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_ShowCurve").Value) Then
                    ' Booleans go in as MySQL bit literals b'1' or b'0', chosen with
                    ' Convert.ToBoolean on the cell value, so an empty cell counts as b'0'.
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                ' The colour is written straight into the text as the signed ARGB integer; for
                ' example opaque red gives -65536.
                sql_insert_cmd = sql_insert_cmd & String.Format("{0},", DG_AddedGraphs.Rows(id).Cells("Col_CurveColor").Style.BackColor.ToArgb)
                sql_insert_cmd = sql_insert_cmd & "@curve_width,"

                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_ShowMarker").Value) Then
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                ' @collection is the name typed in Tb_Col_Collection, copied into the row at the
                ' top of this loop.
                sql_insert_cmd = sql_insert_cmd & "@collection,"

                'FIRST_AXIS
                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_FirstAxis").Value) Then
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_FirstAxis_Autoscale").Value) Then
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                ' Axis limits go in as parameters, so each cell value is sent with its own .NET
                ' type.
                sql_insert_cmd = sql_insert_cmd & "@first_min,"
                sql_insert_cmd = sql_insert_cmd & "@first_max,"

                'SECOND_AXIS 
                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_SecondAxis").Value) Then
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_SecondAxis_Autoscale").Value) Then
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                sql_insert_cmd = sql_insert_cmd & "@second_min,"
                sql_insert_cmd = sql_insert_cmd & "@second_max,"

                'NEW_AXIS
                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_NewAxis").Value) Then
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_NewAxis_Autoscale").Value) Then
                    sql_insert_cmd = sql_insert_cmd & "b'1',"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0',"
                End If

                sql_insert_cmd = sql_insert_cmd & "@new_min,"
                sql_insert_cmd = sql_insert_cmd & "@new_max,"

                If Convert.ToBoolean(DG_AddedGraphs.Rows(id).Cells("Col_MultiChart").Value) Then
                    ' Last boolean of the list, with no trailing comma; the remaining values are
                    ' appended next.
                    sql_insert_cmd = sql_insert_cmd & "b'1'"
                Else
                    sql_insert_cmd = sql_insert_cmd & "b'0'"
                End If

                'tipo e unita' di misura della curva sorgente, nessun allarme (28 colonne del chart)
                sql_insert_cmd = sql_insert_cmd & ",@type_meas,@unit_meas,0,0,0,0,0,0)"
                ' Runs on the connection opened above, where USE has already chosen the database.
                Dim cmd_insert As New MySql.Data.MySqlClient.MySqlCommand(sql_insert_cmd, connection)
                Dim nomeCurva As String = Convert.ToString(DG_AddedGraphs.Rows(id).Cells("Col_CurveName").Value)
                ' DG_AddedGraphs has no type or unit columns, so the source row with the same
                ' curve name is looked up in DG_AddGraphs. First throws InvalidOperationException
                ' if no row matches.
                Dim sorgente As DataGridViewRow = DG_AddGraphs.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("Col_CurveName").Value) = nomeCurva)
                cmd_insert.Parameters.AddWithValue("@type_meas", sorgente.Cells("Col_TypeMeas").Value)
                cmd_insert.Parameters.AddWithValue("@unit_meas", sorgente.Cells("Col_UnitMeas").Value)
                With DG_AddedGraphs.Rows(id)
                    ' The curve id joins curve name and collection with a semicolon; for example
                    ' curve T1 in collection C2 gives "T1;C2".
                    cmd_insert.Parameters.AddWithValue("@curve_id", String.Format("{0};{1}", .Cells("Col_CurveName").Value, .Cells("Col_Collection").Value))
                    cmd_insert.Parameters.AddWithValue("@curve_text", Convert.ToString(.Cells("Col_CurveText").Value))
                    ' AddWithValue takes the parameter type from the .NET type of the cell value,
                    ' so a width typed as text is sent as text.
                    cmd_insert.Parameters.AddWithValue("@curve_width", .Cells("Col_CurveWidth").Value)
                    cmd_insert.Parameters.AddWithValue("@collection", Convert.ToString(.Cells("Col_Collection").Value))
                    cmd_insert.Parameters.AddWithValue("@first_min", .Cells("Col_FirstAxis_Min").Value)
                    cmd_insert.Parameters.AddWithValue("@first_max", .Cells("Col_FirstAxis_Max").Value)
                    cmd_insert.Parameters.AddWithValue("@second_min", .Cells("Col_SecondAxis_Min").Value)
                    cmd_insert.Parameters.AddWithValue("@second_max", .Cells("Col_SecondAxis_Max").Value)
                    cmd_insert.Parameters.AddWithValue("@new_min", .Cells("Col_NewAxis_Min").Value)
                    cmd_insert.Parameters.AddWithValue("@new_max", .Cells("Col_NewAxis_Max").Value)
                End With
                cmd_insert.ExecuteNonQuery()
            Next

        Next
        End Using

    End Sub
    ''' <summary>
    ''' Draws image 3 of imageList1 on each source row, 16 pixels right of the row's left edge and
    ''' centred vertically. Rows whose header cell text is empty get no image.
    ''' </summary>
    Private Sub DG_AddGraphs_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DG_AddGraphs.RowPostPaint

        'Don't show the image if the row is Category Header
        If DG_AddGraphs.Rows(e.RowIndex).HeaderCell.Value.ToString = "" Then
            Exit Sub
        End If
        Dim g As Graphics = e.Graphics
        Dim img_h As Integer = 16
        Dim img_w As Integer = 16
        Dim x = e.RowBounds.X + 16
        ' The division gives a Double and Convert.ToInt32 rounds half to even: a 22-pixel row
        ' gives an offset of 3, a 23-pixel row 3.5 rounded to 4, a 25-pixel row 4.5 rounded to 4.
        Dim y = e.RowBounds.Y + Convert.ToInt32((DG_AddGraphs.Rows(e.RowIndex).Height - img_h) / 2)

        ' Drawn in RowPostPaint, after the row is painted, so the icon sits on top of the cells.
        imageList1.Draw(g, x, y, img_w, img_h, 3)

    End Sub
    ''' <summary>
    ''' Same icon and placement as for the source grid, but drawn on every row, with no header test.
    ''' </summary>
    Private Sub DG_AddedGraphs_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DG_AddedGraphs.RowPostPaint

        Dim g As Graphics = e.Graphics
        Dim img_h As Integer = 16
        Dim img_w As Integer = 16
        Dim x = e.RowBounds.X + 16
        Dim y = e.RowBounds.Y + Convert.ToInt32((DG_AddedGraphs.Rows(e.RowIndex).Height - img_h) / 2)

        imageList1.Draw(g, x, y, img_w, img_h, 3)

    End Sub

    ''' <summary>
    ''' Handles clicks on cell content in the added grid. Header clicks come with a negative index
    ''' and are ignored. e.ColumnIndex and Cells(n) count columns in the order they were added, not
    ''' by DisplayIndex, and the row index is applied to DG_AddGraphs.
    ''' </summary>
    Private Sub DG_AddedGraphs_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_AddedGraphs.CellContentClick

        Dim row_idx = e.RowIndex
        Dim col_idx = e.ColumnIndex

        If row_idx < 0 Then Exit Sub
        If col_idx < 0 Then Exit Sub

        ' Se le colonne sono cambiate aggiornare lo DGV SOURCE
        If col_idx = 6 Or col_idx = 11 Or col_idx = 15 Then

            ' All three positions are cleared first, so at most the clicked one is set True
            ' afterwards.
            DG_AddGraphs.Rows(row_idx).Cells(6).Value = False
            DG_AddGraphs.Rows(row_idx).Cells(11).Value = False
            DG_AddGraphs.Rows(row_idx).Cells(15).Value = False

            If col_idx = 6 Then
                DG_AddGraphs.Rows(row_idx).Cells(6).Value = True
            ElseIf col_idx = 11 Then
                DG_AddGraphs.Rows(row_idx).Cells(11).Value = True
            ElseIf col_idx = 15 Then
                DG_AddGraphs.Rows(row_idx).Cells(15).Value = True
            End If

            With DG_AddGraphs.Rows(row_idx).Cells(6)
                .Value = "Set Text"
                DG_AddGraphs.Rows(row_idx).Cells(6).Value = .Value
            End With

            DG_AddGraphs.Rows(row_idx).Cells("col_firstaxis").Style.BackColor = Color.Red

        End If

        ' EndEdit commits any edit in progress in the source grid.
        DG_AddGraphs.EndEdit()

    End Sub

    Private Sub DG_AddedGraphs_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DG_AddedGraphs.CellPainting

    End Sub

    ''' <summary>
    ''' Returns at once while fg_load is set; after load it only tests whether the changed column is
    ''' the colour, width or one of the min/max columns.
    ''' </summary>
    Private Sub DG_AddGraphs_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DG_AddGraphs.CellValueChanged
        If fg_load Then Exit Sub

        With DG_AddGraphs
            If e.ColumnIndex = .Columns("Col_CurveColor").Index Or e.ColumnIndex = .Columns("Col_CurveWidth").Index Or e.ColumnIndex = .Columns("Col_FirstAxis_Min").Index Or e.ColumnIndex = .Columns("Col_FirstAxis_Max").Index _
                Or e.ColumnIndex = .Columns("Col_SecondAxis_Min").Index Or e.ColumnIndex = .Columns("Col_SecondAxis_Max").Index Or e.ColumnIndex = .Columns("Col_NewAxis_Min").Index Or e.ColumnIndex = .Columns("Col_NewAxis_Max").Index Then

            End If
        End With
    End Sub

    ''' <summary>
    ''' Before a width or min/max cell of the added grid enters edit mode, its current value is
    ''' stored in old_val.
    ''' </summary>
    Private Sub DG_AddedGraphs_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DG_AddedGraphs.CellBeginEdit

        If fg_load Then Exit Sub

        With DG_AddedGraphs
            'control data type
            If e.ColumnIndex = .Columns("Col_CurveWidth").Index Or e.ColumnIndex = .Columns("Col_FirstAxis_Min").Index Or e.ColumnIndex = .Columns("Col_FirstAxis_Max").Index _
                Or e.ColumnIndex = .Columns("Col_SecondAxis_Min").Index Or e.ColumnIndex = .Columns("Col_SecondAxis_Max").Index Or e.ColumnIndex = .Columns("Col_NewAxis_Min").Index Or e.ColumnIndex = .Columns("Col_NewAxis_Max").Index Then

                ' Convert.ToSingle turns a Nothing value into 0 and throws FormatException on text
                ' that is not a number.
                old_val = Convert.ToSingle(DG_AddedGraphs.Item(e.ColumnIndex, e.RowIndex).Value)

            End If
        End With

    End Sub
End Class
