' Stand-in for the drive software's wizard framework (RADrvWizardControls): the boxes that edit one
' drive parameter through the wizard's cache.

Public Class ParameterTextBox
    Inherits TextBox

    Public Property ParameterNumber() As Integer
    Public Property PortNumber() As Short
    ''' <summary>True: the text must lie within UserEngMinValue .. UserEngMaxValue, not the parameter's own limits.</summary>
    Public Property OverrideParameterBounds() As Boolean
    Public Property UserEngMaxValue() As String = "0"
    Public Property UserEngMinValue() As String = "0"
    Public Property UserInternalMaxValue() As Long
    Public Property UserInternalMinValue() As Long
    Public Property KeepFocusWhenInvalid() As Boolean

    Public ReadOnly Property WizardPage() As WizardPage
        Get
            Return RADrvWizardControls.WizardPage.Holding(Me)
        End Get
    End Property

    Public Function IsValid() As Boolean
        Dim value As Double
        If Not Double.TryParse(Text, value) Then Return False
        If OverrideParameterBounds Then
            Return value >= Convert.ToDouble(UserEngMinValue) AndAlso value <= Convert.ToDouble(UserEngMaxValue)
        End If
        Dim pi As RADrvAPI.ParameterInfo = WizardPage.Wizard.GetCachedParameter(PortNumber, ParameterNumber).pi
        Return value >= pi.nMinValue / 10 ^ pi.nDecimals AndAlso value <= pi.nMaxValue / 10 ^ pi.nDecimals
    End Function

    ''' <summary>Shows the cached value; a text that shows that value already is left as it is.</summary>
    Public Sub ShowCachedValue()
        Dim cachedText As String = WizardPage.Wizard.GetCachedParameter(PortNumber, ParameterNumber).piEng.strEngValue
        Dim shown As Double
        If Not Double.TryParse(Text, shown) OrElse shown <> Convert.ToDouble(cachedText) Then Text = cachedText
    End Sub

    ''' <summary>A valid text goes into the cache and, once the page has loaded, marks it dirty.</summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnValidating(e)
        If IsValid() Then
            WizardPage.Wizard.SetCachedParameter(PortNumber, ParameterNumber, Text)
            If WizardPage.WizardPageLoaded Then WizardPage.Dirty = True
        ElseIf KeepFocusWhenInvalid Then
            e.Cancel = True
        End If
    End Sub
End Class

''' <summary>An item of a ParameterComboBox: an enumeration text and its value.</summary>
Public Class EnumItem
    Public Property EnumValue() As Integer
    Public Property Text() As String

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

Public Class ParameterComboBox
    Inherits ComboBox

    Public Property ParameterNumber() As Integer
    Public Property PortNumber() As Short
    Public Property AllowReserved() As Boolean
    Public Property HideReserved() As Boolean
    Public Property KeepFocusWhenInvalid() As Boolean

    ''' <summary>The value of the selected item; -1 for none.</summary>
    Public Property SelectedEnum() As Integer
        Get
            If SelectedIndex < 0 Then Return -1
            Return CType(SelectedItem, EnumItem).EnumValue
        End Get
        Set(ByVal value As Integer)
            Dim index As Integer = -1
            For i As Integer = 0 To Items.Count - 1
                If CType(Items(i), EnumItem).EnumValue = value Then index = i
            Next
            SelectedIndex = index
        End Set
    End Property

    Public Function IsValid() As Boolean
        Return SelectedIndex >= 0
    End Function

    ''' <summary>Fills the items with the parameter's enumeration texts and selects the cached value.</summary>
    Public Sub ShowCachedValue()
        Dim cached As CachedParameter = WizardPage.Holding(Me).Wizard.GetCachedParameter(PortNumber, ParameterNumber)
        If Items.Count = 0 Then
            For value As Integer = 0 To cached.pi.strEnumTexts.Length - 1
                Items.Add(New EnumItem With {.EnumValue = value, .Text = cached.pi.strEnumTexts(value)})
            Next
        End If
        SelectedEnum = CInt(cached.InternalValue)
    End Sub

    ''' <summary>The selection goes into the cache before the page's handlers run.</summary>
    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        If SelectedIndex >= 0 Then
            Dim page As WizardPage = WizardPage.Holding(Me)
            page.Wizard.GetCachedParameter(PortNumber, ParameterNumber).SetInternalValue(SelectedEnum)
            If page.WizardPageLoaded Then page.Dirty = True
        End If
        MyBase.OnSelectedIndexChanged(e)
    End Sub
End Class
