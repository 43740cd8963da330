' Part of the plain stand-in for Telerik UI for WinForms: the form and simple controls, each on
' the nearest Windows Forms control. BeginInit/EndInit have nothing to defer and do nothing.
Imports Telerik.WinControls.Enumerations

Namespace Telerik.WinControls.UI

    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize

        Public Property ImageAlignment As ContentAlignment
            Get
                Return ImageAlign
            End Get
            Set(value As ContentAlignment)
                ImageAlign = value
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize

        Public Sub New()
            AutoSize = True
        End Sub

        Public Property TextAlignment As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize

        Public Property AutoScroll As Boolean
        Public ReadOnly Property RootElement As New RootRadElement()

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadCheckBox
        Inherits CheckBox
        Implements ISupportInitialize

        Public Property ToggleState As ToggleState
            Get
                Return CType(CheckState, ToggleState)
            End Get
            Set(value As ToggleState)
                CheckState = CType(value, CheckState)
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadRadioButton
        Inherits RadioButton
        Implements ISupportInitialize

        Public Property IsChecked As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value = CheckState.Checked)
            End Set
        End Property

        Public Property ToggleState As ToggleState
            Get
                Return If(Checked, ToggleState.On, ToggleState.Off)
            End Get
            Set(value As ToggleState)
                Checked = (value = ToggleState.On)
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property HeaderText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        ''' <summary>
        ''' HeaderMargin is only stored here. Unlike in Telerik, where it spaces the group box
        ''' header, it has no effect on layout.
        ''' </summary>
        Public Property HeaderMargin As Padding

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadPanel
        Inherits Panel
        Implements ISupportInitialize

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A horizontal line across the middle of its bounds.</summary>
    Public Class RadSeparator
        Inherits Label
        Implements ISupportInitialize

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim y As Integer = Height \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, y, Width, y)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadSpinEditor
        Inherits NumericUpDown

        Public Property [Step] As Decimal
            Get
                Return Increment
            End Get
            Set(value As Decimal)
                Increment = value
            End Set
        End Property

        Public Property NullableValue As Decimal?
            Get
                Return Value
            End Get
            Set(value As Decimal?)
                ' Setting Nothing is ignored and leaves the last value in place. In Telerik, a
                ' null NullableValue clears the editor instead.
                If value.HasValue Then Me.Value = value.Value
            End Set
        End Property

        Public Property TextAlignment As HorizontalAlignment
            Get
                Return TextAlign
            End Get
            Set(value As HorizontalAlignment)
                TextAlign = value
            End Set
        End Property
    End Class

End Namespace
