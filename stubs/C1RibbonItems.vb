' Stand-in for ComponentOne's C1.Win.C1Ribbon, written for this project (the vendor library is not available here).
' This file: the items of ribbon groups and status bar panes; each one owns the Windows Forms control that shows it.

Namespace C1.Win.C1Ribbon

    Public Enum RibbonComboBoxStyle
        DropDown
        DropDownList
    End Enum

    ''' <summary>Base of all items: View is the control shown for the item in a group or a pane.</summary>
    Public MustInherit Class RibbonItem
        Inherits RibbonComponent

        Friend Const RowH As Integer = 26
        Friend Shared ReadOnly Tips As New ToolTip()
        Friend ReadOnly View As Control
        ''' <summary>Height of a one-row item: less in a status bar.</summary>
        Protected Row As Integer = RowH - 2
        Private _tip As String

        Protected Sub New(view As Control)
            Me.View = view
            AddHandler view.FontChanged, Sub() Fit()
        End Sub

        Public Overridable Property Text As String
            Get
                Return View.Text
            End Get
            Set(value As String)
                View.Text = value
                Fit()
                TryCast(ParentNode, RibbonComboBox)?.ItemTextChanged(Me)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return View.Enabled
            End Get
            Set(value As Boolean)
                View.Enabled = value
            End Set
        End Property

        Public Property Font As Font
            Get
                Return View.Font
            End Get
            Set(value As Font)
                View.Font = value
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _tip
            End Get
            Set(value As String)
                _tip = value
                SetTip(View)
            End Set
        End Property

        Private Sub SetTip(c As Control)
            Tips.SetToolTip(c, _tip)
            For Each child As Control In c.Controls
                SetTip(child)
            Next
        End Sub

        ''' <summary>True for items that take a whole column of a group (large buttons, separators).</summary>
        Friend Overridable ReadOnly Property Tall As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overridable Sub Prepare(inStatusBar As Boolean)
            Row = If(inStatusBar, 20, RowH - 2)
            Fit()
        End Sub

        ''' <summary>Sizes the control to its content.</summary>
        Protected Overridable Sub Fit()
        End Sub

        ''' <summary>Events are held back while the host is between BeginInit and EndInit.</summary>
        Protected Function CanRaise() As Boolean
            Dim h = Host
            Return h Is Nothing OrElse Not h.Initializing
        End Function

        Protected Shared Function TextWidth(text As String, font As Font) As Integer
            Return If(String.IsNullOrEmpty(text), 0, TextRenderer.MeasureText(text, font).Width)
        End Function

        Protected Shared Function Scaled(image As Image, side As Integer) As Image
            If image Is Nothing OrElse (image.Width <= side AndAlso image.Height <= side) Then Return image
            Return New Bitmap(image, side, side)
        End Function

        Public Overrides Function ToString() As String
            Return Text
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then View.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonItem

        Private _large, _small, _largeShown, _smallShown As Image
        Private _isLarge As Boolean

        Public Event Click As EventHandler

        Public Sub New()
            MyBase.New(New Button())
            AddHandler View.Click, Sub() If CanRaise() Then RaiseEvent Click(Me, EventArgs.Empty)
            Fit()
        End Sub

        Public Property LargeImage As Image
            Get
                Return _large
            End Get
            Set(value As Image)
                _large = value
                ScaleImages()
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return _small
            End Get
            Set(value As Image)
                _small = value
                ScaleImages()
            End Set
        End Property

        Private Sub ScaleImages()
            _largeShown = Scaled(_large, 32)
            _smallShown = Scaled(If(_small, _large), 16)
            Fit()
        End Sub

        ''' <summary>In a group, a button with a large image is shown large, over a whole column.</summary>
        Friend Overrides ReadOnly Property Tall As Boolean
            Get
                Return _isLarge
            End Get
        End Property

        Friend Overrides Sub Prepare(inStatusBar As Boolean)
            _isLarge = Not inStatusBar AndAlso _large IsNot Nothing
            MyBase.Prepare(inStatusBar)
        End Sub

        Protected Overrides Sub Fit()
            Dim b = DirectCast(View, Button)
            b.Image = If(_isLarge, _largeShown, _smallShown)
            b.TextImageRelation = If(_isLarge, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            Dim imageWidth = If(b.Image Is Nothing, 0, b.Image.Width + 4)
            If _isLarge Then
                b.Width = Math.Max(imageWidth + 12, Math.Min(TextWidth(b.Text, b.Font) + 16, 100))
            Else
                b.Size = New Size(TextWidth(b.Text, b.Font) + imageWidth + 14, Row)
            End If
        End Sub
    End Class

    Public Class RibbonLabel
        Inherits RibbonItem

        Private _small As Image

        Public Sub New()
            MyBase.New(New Label() With {.ImageAlign = ContentAlignment.MiddleLeft})
            Fit()
        End Sub

        Public Property SmallImage As Image
            Get
                Return _small
            End Get
            Set(value As Image)
                _small = value
                DirectCast(View, Label).Image = Scaled(value, 16)
                Fit()
            End Set
        End Property

        Public Property ForeColorOuter As Color
            Get
                Return View.ForeColor
            End Get
            Set(value As Color)
                View.ForeColor = value
            End Set
        End Property

        Protected Overrides Sub Fit()
            Dim l = DirectCast(View, Label)
            ' Image at the left, text at the right, the width being exactly both.
            l.TextAlign = If(l.Image Is Nothing, ContentAlignment.MiddleLeft, ContentAlignment.MiddleRight)
            l.Size = New Size(If(l.Image Is Nothing, 0, l.Image.Width + 3) + TextWidth(l.Text, l.Font) + 4, Row)
        End Sub
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonItem

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New(New CheckBox())
            AddHandler Box.CheckedChanged, Sub() If CanRaise() Then RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            Fit()
        End Sub

        Private ReadOnly Property Box As CheckBox
            Get
                Return DirectCast(View, CheckBox)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                Box.Checked = value
            End Set
        End Property

        Protected Overrides Sub Fit()
            View.Size = New Size(TextWidth(View.Text, View.Font) + 24, Row)
        End Sub
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem

        Public Sub New()
            MyBase.New(New Label() With {.BorderStyle = BorderStyle.Fixed3D, .Size = New Size(2, RowH - 2)})
        End Sub

        Friend Overrides ReadOnly Property Tall As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class RibbonProgressBar
        Inherits RibbonItem

        Public Sub New()
            MyBase.New(New ProgressBar() With {.Size = New Size(100, 16)})
        End Sub

        ''' <summary>Values outside Minimum..Maximum (0..100) are shown at the nearer end.</summary>
        Public Property Value As Integer
            Get
                Return DirectCast(View, ProgressBar).Value
            End Get
            Set(value As Integer)
                Dim bar = DirectCast(View, ProgressBar)
                bar.Value = Math.Max(bar.Minimum, Math.Min(bar.Maximum, value))
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Base of the items that edit a value: a caption (Label, SmallImage) then the editing control,
    ''' TextAreaWidth wide. ChangeCommitted is raised when the user's edit is committed (Enter, leaving
    ''' the field, closing a drop-down) and the value differs from the last committed or code-set one.
    ''' </summary>
    Public MustInherit Class RibbonEditItem
        Inherits RibbonItem

        Private ReadOnly _caption As New Label() With {.ImageAlign = ContentAlignment.MiddleLeft}
        Private _small As Image
        Private _width As Integer
        Private _last As Object
        Protected ReadOnly Editor As Control
        Protected Gap As Integer

        Public Event ChangeCommitted As EventHandler

        Protected Sub New(editor As Control)
            MyBase.New(New Panel())
            Me.Editor = editor
            View.Controls.Add(_caption)
            View.Controls.Add(editor)
            AddHandler editor.Leave, Sub() Commit(True)
            AddHandler editor.KeyDown, AddressOf EditorKeyDown
        End Sub

        Public Property Label As String
            Get
                Return _caption.Text
            End Get
            Set(value As String)
                _caption.Text = value
                Fit()
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return _small
            End Get
            Set(value As Image)
                _small = value
                _caption.Image = Scaled(value, 16)
                Fit()
            End Set
        End Property

        Public Property TextAreaWidth As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Fit()
            End Set
        End Property

        ''' <summary>The value compared to tell a committed change.</summary>
        Protected MustOverride ReadOnly Property Current As Object

        ''' <summary>Width the editing control needs besides its text area (buttons, spinners).</summary>
        Protected MustOverride ReadOnly Property ExtraWidth As Integer

        ''' <summary>Takes what the user typed into the value, where the control has not yet.</summary>
        Protected Overridable Sub Accept()
        End Sub

        ''' <summary>Records the current value as committed (at start and when code sets it).</summary>
        Protected Sub Mark()
            _last = Current
        End Sub

        ''' <summary>Raises ChangeCommitted if the value changed; when an edit ends, typed text is taken first.</summary>
        Protected Sub Commit(editEnded As Boolean)
            If editEnded Then Accept()
            Dim value = Current
            If Equals(value, _last) Then Return
            _last = value
            If CanRaise() Then RaiseEvent ChangeCommitted(Me, EventArgs.Empty)
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter Then Return
            If TypeOf Editor Is TextBox Then e.SuppressKeyPress = True
            Commit(True)
        End Sub

        Protected Overrides Sub Fit()
            If Editor Is Nothing Then Return
            Dim image = _caption.Image
            Dim w = If(image Is Nothing, 0, image.Width + 3) + TextWidth(_caption.Text, View.Font)
            _caption.TextAlign = If(image Is Nothing, ContentAlignment.MiddleLeft, ContentAlignment.MiddleRight)
            _caption.Visible = w > 0
            _caption.SetBounds(0, 0, w + 4, Row)
            Editor.Width = If(_width > 0, _width, 80) + ExtraWidth
            Editor.Location = New Point(If(w > 0, w + 6 + Gap, 0), Math.Max(0, (Row - Editor.Height) \ 2))
            View.Size = New Size(Editor.Right, Math.Max(Row, Editor.Height))
        End Sub
    End Class

    Public Class RibbonTextBox
        Inherits RibbonEditItem

        Public Event TextChanged As EventHandler

        Public Sub New()
            MyBase.New(New TextBox())
            AddHandler Box.TextChanged, Sub() If CanRaise() Then RaiseEvent TextChanged(Me, EventArgs.Empty)
            Mark()
            Fit()
        End Sub

        Private ReadOnly Property Box As TextBox
            Get
                Return DirectCast(Editor, TextBox)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
                Mark()
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return Box.TextAlign
            End Get
            Set(value As HorizontalAlignment)
                Box.TextAlign = value
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return Box.UseSystemPasswordChar
            End Get
            Set(value As Boolean)
                Box.UseSystemPasswordChar = value
            End Set
        End Property

        Public Property GapBeforeTextArea As Integer
            Get
                Return Gap
            End Get
            Set(value As Integer)
                Gap = value
                Fit()
            End Set
        End Property

        Protected Overrides ReadOnly Property Current As Object
            Get
                Return Box.Text
            End Get
        End Property

        Protected Overrides ReadOnly Property ExtraWidth As Integer
            Get
                Return 0
            End Get
        End Property
    End Class

    Public Class RibbonNumericBox
        Inherits RibbonEditItem

        Private _fromCode As Boolean
        Private _valueChanging As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New(New NumericUpDown())
            AddHandler Box.ValueChanged, AddressOf BoxValueChanged
            AddHandler Box.MouseDown, AddressOf KeepClickInText
            Mark()
            Fit()
        End Sub

        Private ReadOnly Property Box As NumericUpDown
            Get
                Return DirectCast(Editor, NumericUpDown)
            End Get
        End Property

        Public Property Minimum As Decimal
            Get
                Return Box.Minimum
            End Get
            Set(value As Decimal)
                Box.Minimum = value
            End Set
        End Property

        Public Property Maximum As Decimal
            Get
                Return Box.Maximum
            End Get
            Set(value As Decimal)
                Box.Maximum = value
            End Set
        End Property

        ''' <summary>A value outside Minimum..Maximum is set to the nearer end.</summary>
        Public Property Value As Decimal
            Get
                Return Box.Value
            End Get
            Set(value As Decimal)
                _fromCode = True
                Try
                    Box.Value = Clamp(value)
                Finally
                    _fromCode = False
                End Try
                Mark()
            End Set
        End Property

        ''' <summary>Setting a number sets Value; other text is only shown. While the value changes, the new value's text.</summary>
        Public Overrides Property Text As String
            Get
                If _valueChanging Then Return Box.Value.ToString()
                Return Box.Text
            End Get
            Set(value As String)
                Dim number As Decimal
                If Decimal.TryParse(value, number) Then Me.Value = number Else Box.Text = value
            End Set
        End Property

        ''' <summary>Accepted but not applied: Mono's NumericUpDown shows no text when aligned right.</summary>
        Public Property TextAlign As HorizontalAlignment

        Private Function Clamp(value As Decimal) As Decimal
            Return Math.Max(Box.Minimum, Math.Min(Box.Maximum, value))
        End Function

        ''' <summary>
        ''' A change the user makes with the spinner or by a typed number is a commit. Mono shows the new value's text
        ''' only after ValueChanged, so Text gives it until then.
        ''' </summary>
        Private Sub BoxValueChanged(sender As Object, e As EventArgs)
            _valueChanging = True
            Try
                If CanRaise() Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
                If Not _fromCode Then Commit(False)
            Finally
                _valueChanging = False
            End Try
        End Sub

        ''' <summary>
        ''' Runs before Mono's text box places the caret. A click at the right edge of a one-digit text that was set as a
        ''' whole puts that caret past the text, and the next key throws; a digit added and taken away again prevents it.
        ''' </summary>
        Private Sub KeepClickInText(sender As Object, e As MouseEventArgs)
            Dim text = Box.Controls.OfType(Of TextBox)().First()
            If text.TextLength <> 1 Then Return
            text.AppendText("0")
            text.Select(1, 1)
            text.SelectedText = ""
        End Sub

        Protected Overrides Sub Accept()
            Dim number As Decimal
            If Not Decimal.TryParse(Box.Text, number) Then Return
            number = Clamp(number)
            If number <> Box.Value Then Box.Value = number
        End Sub

        Protected Overrides ReadOnly Property Current As Object
            Get
                Return Box.Value
            End Get
        End Property

        Protected Overrides ReadOnly Property ExtraWidth As Integer
            Get
                Return 18
            End Get
        End Property
    End Class

    Public Class RibbonComboBox
        Inherits RibbonEditItem

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            MyBase.New(New ComboBox())
            Items = New RibbonItemCollection(Me)
            AddHandler Items.Changed, AddressOf ItemsChanged
            AddHandler Box.SelectedIndexChanged, Sub() If CanRaise() Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            AddHandler Box.KeyPress, Sub(sender, e) e.Handled = DropDownStyle = RibbonComboBoxStyle.DropDownList
            Mark()
            Fit()
        End Sub

        Private ReadOnly Property Box As ComboBox
            Get
                Return DirectCast(Editor, ComboBox)
            End Get
        End Property

        ''' <summary>The entries; the list shows the Text of each.</summary>
        Public ReadOnly Property Items As RibbonItemCollection

        ''' <summary>DropDownList lets a person only pick an entry; text set by code shows either way.</summary>
        Public Property DropDownStyle As RibbonComboBoxStyle

        Public Property SelectedIndex As Integer
            Get
                Return Box.SelectedIndex
            End Get
            Set(value As Integer)
                Box.SelectedIndex = value
                Mark()
            End Set
        End Property

        ''' <summary>Text matching an entry selects it; other text shows as it is.</summary>
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Dim index = Box.FindStringExact(value)
                Box.SelectedIndex = index
                If index < 0 Then Box.Text = value
                Mark()
            End Set
        End Property

        Private Sub ItemsChanged(index As Integer, added As RibbonItem, removed As RibbonItem)
            If index < 0 Then
                Box.Items.Clear()
                Return
            End If
            If removed IsNot Nothing Then Box.Items.RemoveAt(index)
            If added IsNot Nothing Then Box.Items.Insert(index, If(added.Text, ""))
        End Sub

        Friend Sub ItemTextChanged(item As RibbonItem)
            Dim index = Items.IndexOf(item)
            If index >= 0 Then Box.Items(index) = If(item.Text, "")
        End Sub

        Protected Overrides ReadOnly Property Current As Object
            Get
                Return Box.Text
            End Get
        End Property

        Protected Overrides ReadOnly Property ExtraWidth As Integer
            Get
                Return 20
            End Get
        End Property
    End Class

    Public Class RibbonDatePicker
        Inherits RibbonEditItem

        Public Sub New()
            MyBase.New(New DateTimePicker() With {.Format = DateTimePickerFormat.Short, .Value = Date.Today})
            AddHandler Picker.CloseUp, Sub() Commit(False)
            Mark()
            Fit()
        End Sub

        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return DirectCast(Editor, DateTimePicker)
            End Get
        End Property

        Public Property Value As Date
            Get
                Return Picker.Value
            End Get
            Set(value As Date)
                Picker.Value = value
                Mark()
            End Set
        End Property

        Protected Overrides ReadOnly Property Current As Object
            Get
                Return Picker.Value
            End Get
        End Property

        Protected Overrides ReadOnly Property ExtraWidth As Integer
            Get
                Return 28
            End Get
        End Property
    End Class

    Public Class RibbonTimePicker
        Inherits RibbonEditItem

        Private Shared ReadOnly Day As New Date(2000, 1, 1)

        Public Sub New()
            MyBase.New(New DateTimePicker() With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm", .ShowUpDown = True, .Value = Day})
            Mark()
            Fit()
        End Sub

        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return DirectCast(Editor, DateTimePicker)
            End Get
        End Property

        ''' <summary>The time of day (whole days are dropped).</summary>
        Public Property Value As TimeSpan
            Get
                Return Picker.Value.TimeOfDay
            End Get
            Set(value As TimeSpan)
                Picker.Value = Day.AddTicks(value.Ticks Mod TimeSpan.TicksPerDay)
                Mark()
            End Set
        End Property

        Protected Overrides ReadOnly Property Current As Object
            Get
                Return Picker.Value
            End Get
        End Property

        Protected Overrides ReadOnly Property ExtraWidth As Integer
            Get
                Return 22
            End Get
        End Property
    End Class

End Namespace
