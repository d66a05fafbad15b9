''' <summary>
''' Lets the user either build HTML markup for a new table or edit the attributes of an existing
''' late-bound table object. Setting TableObject first fills the fields from that object and locks
''' the row and column counts. On OK, cmdOK_Click calls UpdateExistingTable when an object is set
''' and NewTable otherwise, then hides the form. Cancel only records the cancellation and hides.
''' TableHTML and UserCancelled stay readable after the form hides. A nonempty language file is
''' applied on Load, and its errors surface through ConfigurationError.
''' </summary>
Friend Class frmTableProperties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relays the localizer's ConfigurationError, so it can only fire when a nonempty language file
    ''' was passed to the constructor.
    ''' </summary>
    Public Event ConfigurationError(ByVal ErrSource As String, ByVal ErrDesc As String)

    Public Sub New(ByVal LanguageFile As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'Apply a different language to this dialog?
        If LanguageFile <> "" Then
            ' Only reached for a nonempty file name. The localizer lives on in the two lambdas
            ' that capture it.
            Dim Localizer As New localize
            AddHandler Localizer.ConfigurationError, _
            Sub(errSource, errDesc)
                ' Passes the source and description through unchanged.
                RaiseEvent ConfigurationError(errSource, errDesc)
            End Sub

            ' Applied on Load, once the caller has had the chance to handle ConfigurationError.
            AddHandler Load, Sub() Localizer.ApplyLanguage(LanguageFile, Me)
        End If
    End Sub

    ''' <summary>
    ''' Becomes True only in cmdCancel_Click, and nothing in this class sets it back to False.
    ''' </summary>
    Private m_Cancelled As Boolean = False
    ''' <summary>
    ''' Rebuilt from scratch by NewTable on each OK in new-table mode.
    ''' </summary>
    Private m_Table As String = Nothing
    ''' <summary>
    ''' Late-bound table element. Any value here selects edit mode in cmdOK_Click.
    ''' </summary>
    Private m_TableObject As Object

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTableProperties))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.nupTableCols = New System.Windows.Forms.NumericUpDown
        Me.nupTableRows = New System.Windows.Forms.NumericUpDown
        Me.txtTableCSSRules = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboTableWidthUnits = New System.Windows.Forms.ComboBox
        Me.txtTableWidth = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtTableCellPadding = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtTableCellSpacing = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTableBackgroundColor = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTableBorderColor = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTableBorderWidth = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTableID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.cmdBackColor = New System.Windows.Forms.Button
        Me.cmdBorderColor = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.nupTableCols, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupTableRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(186, 346)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(106, 31)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(74, 346)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(106, 31)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdBackColor)
        Me.GroupBox1.Controls.Add(Me.cmdBorderColor)
        Me.GroupBox1.Controls.Add(Me.nupTableCols)
        Me.GroupBox1.Controls.Add(Me.nupTableRows)
        Me.GroupBox1.Controls.Add(Me.txtTableCSSRules)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cboTableWidthUnits)
        Me.GroupBox1.Controls.Add(Me.txtTableWidth)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtTableCellPadding)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtTableCellSpacing)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtTableBackgroundColor)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtTableBorderColor)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtTableBorderWidth)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtTableID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(357, 335)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'nupTableCols
        '
        Me.nupTableCols.Location = New System.Drawing.Point(110, 65)
        Me.nupTableCols.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupTableCols.Name = "nupTableCols"
        Me.nupTableCols.Size = New System.Drawing.Size(85, 20)
        Me.nupTableCols.TabIndex = 22
        Me.nupTableCols.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nupTableRows
        '
        Me.nupTableRows.Location = New System.Drawing.Point(110, 39)
        Me.nupTableRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupTableRows.Name = "nupTableRows"
        Me.nupTableRows.Size = New System.Drawing.Size(85, 20)
        Me.nupTableRows.TabIndex = 21
        Me.nupTableRows.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtTableCSSRules
        '
        Me.txtTableCSSRules.Location = New System.Drawing.Point(110, 257)
        Me.txtTableCSSRules.Multiline = True
        Me.txtTableCSSRules.Name = "txtTableCSSRules"
        Me.txtTableCSSRules.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTableCSSRules.Size = New System.Drawing.Size(241, 72)
        Me.txtTableCSSRules.TabIndex = 20
        Me.txtTableCSSRules.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Style Rules"
        '
        'cboTableWidthUnits
        '
        Me.cboTableWidthUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTableWidthUnits.FormattingEnabled = True
        Me.cboTableWidthUnits.Items.AddRange(New Object() {"px", "%"})
        Me.cboTableWidthUnits.Location = New System.Drawing.Point(201, 90)
        Me.cboTableWidthUnits.Name = "cboTableWidthUnits"
        Me.cboTableWidthUnits.Size = New System.Drawing.Size(50, 21)
        Me.cboTableWidthUnits.TabIndex = 18
        '
        'txtTableWidth
        '
        Me.txtTableWidth.Location = New System.Drawing.Point(110, 91)
        Me.txtTableWidth.Name = "txtTableWidth"
        Me.txtTableWidth.Size = New System.Drawing.Size(85, 20)
        Me.txtTableWidth.TabIndex = 17
        Me.txtTableWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Width"
        '
        'txtTableCellPadding
        '
        Me.txtTableCellPadding.Location = New System.Drawing.Point(110, 205)
        Me.txtTableCellPadding.Name = "txtTableCellPadding"
        Me.txtTableCellPadding.Size = New System.Drawing.Size(85, 20)
        Me.txtTableCellPadding.TabIndex = 15
        Me.txtTableCellPadding.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Cell Padding"
        '
        'txtTableCellSpacing
        '
        Me.txtTableCellSpacing.Location = New System.Drawing.Point(110, 231)
        Me.txtTableCellSpacing.Name = "txtTableCellSpacing"
        Me.txtTableCellSpacing.Size = New System.Drawing.Size(85, 20)
        Me.txtTableCellSpacing.TabIndex = 13
        Me.txtTableCellSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Cell Spacing"
        '
        'txtTableBackgroundColor
        '
        Me.txtTableBackgroundColor.Location = New System.Drawing.Point(110, 179)
        Me.txtTableBackgroundColor.Name = "txtTableBackgroundColor"
        Me.txtTableBackgroundColor.Size = New System.Drawing.Size(85, 20)
        Me.txtTableBackgroundColor.TabIndex = 11
        Me.txtTableBackgroundColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Background Color"
        '
        'txtTableBorderColor
        '
        Me.txtTableBorderColor.Location = New System.Drawing.Point(110, 153)
        Me.txtTableBorderColor.Name = "txtTableBorderColor"
        Me.txtTableBorderColor.Size = New System.Drawing.Size(85, 20)
        Me.txtTableBorderColor.TabIndex = 9
        Me.txtTableBorderColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Border Color"
        '
        'txtTableBorderWidth
        '
        Me.txtTableBorderWidth.Location = New System.Drawing.Point(110, 127)
        Me.txtTableBorderWidth.Name = "txtTableBorderWidth"
        Me.txtTableBorderWidth.Size = New System.Drawing.Size(85, 20)
        Me.txtTableBorderWidth.TabIndex = 7
        Me.txtTableBorderWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Border Width"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Rows"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Columns"
        '
        'txtTableID
        '
        Me.txtTableID.Location = New System.Drawing.Point(110, 13)
        Me.txtTableID.Name = "txtTableID"
        Me.txtTableID.Size = New System.Drawing.Size(240, 20)
        Me.txtTableID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ID"
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.SolidColorOnly = True
        '
        'cmdBackColor
        '
        Me.cmdBackColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBackColor.Image = CType(resources.GetObject("cmdBackColor.Image"), System.Drawing.Image)
        Me.cmdBackColor.Location = New System.Drawing.Point(201, 178)
        Me.cmdBackColor.Name = "cmdBackColor"
        Me.cmdBackColor.Size = New System.Drawing.Size(31, 23)
        Me.cmdBackColor.TabIndex = 24
        Me.cmdBackColor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdBorderColor
        '
        Me.cmdBorderColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBorderColor.Image = CType(resources.GetObject("cmdBorderColor.Image"), System.Drawing.Image)
        Me.cmdBorderColor.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdBorderColor.Location = New System.Drawing.Point(201, 152)
        Me.cmdBorderColor.Name = "cmdBorderColor"
        Me.cmdBorderColor.Size = New System.Drawing.Size(31, 23)
        Me.cmdBorderColor.TabIndex = 23
        '
        'frmTableProperties
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(367, 380)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmTableProperties"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Table Properties"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nupTableCols, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupTableRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' This stays Nothing until OK builds a new table, and in edit mode it is never set.
    ''' </summary>
    Friend ReadOnly Property TableHTML() As String
        Get
            Return m_Table
        End Get
    End Property

    ''' <summary>
    ''' True after Cancel or Escape. OK leaves it False.
    ''' </summary>
    Friend ReadOnly Property UserCancelled() As Boolean
        Get
            Return m_Cancelled
        End Get
    End Property

    ''' <summary>
    ''' Must be set before the dialog is shown, because this setter is what copies the object's
    ''' attributes into the fields.
    ''' </summary>
    Friend Property TableObject() As Object
        Get
            Return m_TableObject
        End Get
        Set(ByVal value As Object)
            m_TableObject = value
            ' The table object is late bound, so these attribute calls are resolved at run time.
            txtTableID.Text = m_TableObject.getattribute("ID")
            txtTableWidth.Text = m_TableObject.getattribute("width")
            ' A percentage shows its unit in the units box, as for a new table.
            If txtTableWidth.Text.EndsWith("%") Then
                ' TrimEnd strips every trailing percent sign, so "80%" shows as 80 with "%" in the
                ' units box. A width without "%" leaves the units box as it was.
                txtTableWidth.Text = txtTableWidth.Text.TrimEnd("%"c)
                cboTableWidthUnits.SelectedItem = "%"
            End If
            txtTableCellSpacing.Text = m_TableObject.getattribute("cellSpacing")
            txtTableCellPadding.Text = m_TableObject.getattribute("cellPadding")
            txtTableBorderWidth.Text = m_TableObject.getattribute("border")
            txtTableBorderColor.Text = m_TableObject.getattribute("bordercolor")
            ' In Visual Basic a string compared with Nothing is compared with the empty string, so
            ' this is a nonempty test.
            If txtTableBorderColor.Text <> Nothing Then
                ' Tag keeps a Color built by name from the attribute text.
                cmdBorderColor.Tag = System.Drawing.Color.FromName(txtTableBorderColor.Text)
            End If
            txtTableBackgroundColor.Text = m_TableObject.getattribute("bgcolor")
            If txtTableBackgroundColor.Text <> Nothing Then
                cmdBackColor.Tag = System.Drawing.Color.FromName(txtTableBackgroundColor.Text)
            End If
            ' The inline style is copied as one block of CSS text.
            txtTableCSSRules.Text = m_TableObject.style.cssText
            ' Row and column counts only apply to a new table. Editing never changes the cells of
            ' an existing one.
            nupTableCols.Enabled = False
            nupTableRows.Enabled = False
        End Set
    End Property

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Read back through UserCancelled.
        m_Cancelled = True
        ' Hide rather than Close keeps the form alive, so the caller can read TableHTML and
        ' UserCancelled after ShowDialog returns. Escape reaches here too, because cmdCancel is
        ' the CancelButton.
        Me.Hide()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' A TableObject that has been set means edit mode. Otherwise new markup is built into
        ' TableHTML.
        If m_TableObject IsNot Nothing Then
            UpdateExistingTable()
        Else
            NewTable()
        End If
        ' Both branches end here, so ShowDialog returns to the caller once either the markup or
        ' the live object has been updated.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Attributes appear in a fixed order, whatever order they were typed in. For example, ID "t1",
    ''' width 80 with "%", border 1 and one row and one column give &lt;TABLE ID="t1" width=80%
    ''' border=1&gt;&lt;TR&gt;&lt;TD&gt;&lt;/TD&gt;&lt;/TR&gt;&lt;/TABLE&gt;. Only ID and style are
    ''' quoted. Other values are written as typed.
    ''' </summary>
    Private Sub NewTable()
        Dim row As Integer
        Dim col As Integer

        ' Assigning rather than appending drops any markup from an earlier OK.
        m_Table = "<TABLE"

        ' Len is nonzero for any text, so an empty field adds no attribute at all.
        If Len(txtTableID.Text) Then
            m_Table &= " ID=""" & txtTableID.Text & """"
        End If
        If Len(txtTableWidth.Text) Then
            ' The unit is appended directly, so "80" with "%" gives width=80%.
            m_Table &= " width=" & txtTableWidth.Text & cboTableWidthUnits.Text
        End If
        If Len(txtTableCellSpacing.Text) Then
            m_Table &= " cellSpacing=" & txtTableCellSpacing.Text
        End If
        If Len(txtTableCellPadding.Text) Then
            m_Table &= " cellPadding=" & txtTableCellPadding.Text
        End If
        If Len(txtTableBorderWidth.Text) Then
            m_Table &= " border=" & txtTableBorderWidth.Text
        End If
        If Len(txtTableBorderColor.Text) Then
            m_Table &= " bordercolor=" & txtTableBorderColor.Text
        End If
        If Len(txtTableBackgroundColor.Text) Then
            m_Table &= " bgcolor=" & txtTableBackgroundColor.Text
        End If
        If Len(txtTableCSSRules.Text) Then
            m_Table &= " style=""" & txtTableCSSRules.Text & """"
        End If
        m_Table &= ">"

        ' The spin boxes have a minimum of 1, so there is always at least one cell. For example, 3
        ' rows by 2 columns gives three TR elements with two empty TD each.
        For row = 0 To Val(nupTableRows.Value) - 1
            m_Table &= "<TR>"
            For col = 0 To Val(nupTableCols.Value) - 1
                ' Cells get no attributes and no content.
                m_Table &= "<TD"
                m_Table &= "></TD>"
            Next
            m_Table &= "</TR>"
        Next

        m_Table &= "</TABLE>"
    End Sub

    ''' <summary>
    ''' Changes go straight to the live object, so nothing is returned and TableHTML stays Nothing.
    ''' </summary>
    Private Sub UpdateExistingTable()
        ' ID is always written, even when the field is empty.
        m_TableObject.ID = txtTableID.Text
        ' In edit mode an empty field removes the attribute instead of setting it to an empty
        ' value.
        If txtTableWidth.Text <> Nothing Then
            ' The unit from the box is appended as in NewTable, so 50 with "px" gives "50px".
            m_TableObject.width = txtTableWidth.Text & cboTableWidthUnits.Text
        Else
            m_TableObject.removeattribute("width")
        End If
        If txtTableCellSpacing.Text <> Nothing Then
            m_TableObject.cellSpacing = txtTableCellSpacing.Text
        Else
            m_TableObject.removeattribute("cellSpacing")
        End If
        If txtTableCellPadding.Text <> Nothing Then
            m_TableObject.cellPadding = txtTableCellPadding.Text
        Else
            m_TableObject.removeattribute("cellPadding")
        End If
        If txtTableBorderWidth.Text <> Nothing Then
            m_TableObject.border = txtTableBorderWidth.Text
        Else
            m_TableObject.removeattribute("border")
        End If
        If txtTableBorderColor.Text <> Nothing Then
            m_TableObject.bordercolor = txtTableBorderColor.Text
        Else
            m_TableObject.removeattribute("bordercolor")
        End If
        If txtTableBackgroundColor.Text <> Nothing Then
            m_TableObject.bgcolor = txtTableBackgroundColor.Text
        Else
            m_TableObject.removeattribute("bgcolor")
        End If
        ' The style rules are written whole, so an empty field clears them.
        m_TableObject.style.cssText = txtTableCSSRules.Text
    End Sub

    ''' <summary>
    ''' Empty handler, so entering the group box has no effect.
    ''' </summary>
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub cmdBorderColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBorderColor.Click
        ' Only an OK in the color dialog changes anything, so cancelling it keeps the color
        ' already typed.
        If ColorDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' Each channel is padded to two hex digits, so R=10, G=255, B=0 gives "#0AFF00".
            ' Without padding, 10 would become "A" and the digits would shift.
            txtTableBorderColor.Text = "#" & Hex(ColorDialog1.Color.R).PadLeft(2, "0"c) & _
                Hex(ColorDialog1.Color.G).PadLeft(2, "0"c) & _
                Hex(ColorDialog1.Color.B).PadLeft(2, "0"c)
            ' Tag keeps the picked color as an ARGB integer.
            cmdBorderColor.Tag = ColorDialog1.Color.ToArgb
        End If
    End Sub

    Private Sub cmdBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackColor.Click
        ' Same two-digit hex conversion as for the border color, applied to the background field
        ' and its button.
        If ColorDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            txtTableBackgroundColor.Text = "#" & Hex(ColorDialog1.Color.R).PadLeft(2, "0"c) & _
                Hex(ColorDialog1.Color.G).PadLeft(2, "0"c) & _
                Hex(ColorDialog1.Color.B).PadLeft(2, "0"c)
            cmdBackColor.Tag = ColorDialog1.Color.ToArgb
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so nothing in this class attaches it to an event.
    ''' </summary>
    Private Sub frmTableProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Handles Load but does nothing. When a language file is given, the language is applied by the
    ''' Load handler added in the constructor.
    ''' </summary>
    Private Sub frmTableProperties_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
