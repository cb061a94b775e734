Option Explicit On
Module Lang_Support
    Private _LangArray() As String

    ''' <summary>
    ''' Puts the saved language first, then each LangArray entry that differs from it, so that
    ''' language appears once, at the top, and is selected. L_Box is late-bound and must expose
    ''' Items and SelectedItem.
    ''' </summary>
    Sub PopulateCombo(ByVal L_Box As Object, ByVal Str As String)
        Dim _lang As String
        Dim _selectedLang As String
        L_Box.Items.Clear()
        _selectedLang = My.Settings.Lang
        L_Box.Items.Add(_selectedLang)
        ' LangArray must be assigned first, since looping over Nothing throws.
        For Each _lang In _LangArray
            If Not _lang = _selectedLang Then
                L_Box.Items.Add(_lang)
            End If
        Next
        L_Box.SelectedItem = _selectedLang
    End Sub
    ''' <summary>
    ''' Module-wide state that PopulateCombo reads on each call.
    ''' </summary>
    Public Property LangArray() As String()
        Get
            Return _LangArray
        End Get
        Set(ByVal value As String())
            _LangArray = value
        End Set
    End Property
End Module
