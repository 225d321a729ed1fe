' Stand-in for the maker's money entry box (BelneLin.MoneyTextBox and LS_dotNetControls.MoneyTextBox),
' a control library that is not in the repository: a TextBox that holds a Decimal amount and checks it
' when the focus leaves (a number, blank only if allowed, within MinRange..MaxRange, a multiple of
' Precision), then raises ValidatedOk or ValidationFailed.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Windows.Forms

Namespace BelneLin

    Public Class MoneyTextBox
        Inherits TextBox

        ' Names that mean the same are aliases of one value.
        Public Enum eLanguage
            French = 0
            Francais = 0
            Français = 0
            English = 1
        End Enum

        Public Enum eValidationFailureCause
            None = 0
            NotAValidNumber = 1
            FormatInvalide = 1
            FormatIncorrect = 1
            OnMinLUb = 1
            RequiredButEmpty = 2
            ValeurNulle = 2
            Vide = 2
            MissingValue = 2
            ValueOutsideInterval = 3
            MontantHorsLimite = 3
            MontantHorsLimites = 3
            OnOutOfRange = 3
            NotAMultipleCustomPrecision = 4
        End Enum

        Public Event ValidatedOk()
        Public Event ValidationFailed(ByVal peValidationFailureCause As eValidationFailureCause)

        Private m_d_Value As Decimal
        Private m_b_EnAffichage As Boolean

        Public Property MinRange As Long = 0
        Public Property MaxRange As Long = Long.MaxValue
        Public Property Precision As Long = 0
        Public Property AllowLeavingOfBlankControl As Boolean
        Public Property Language As eLanguage = eLanguage.French
        Public Property OnError As Boolean
        Public Property OnGroupError As Boolean
        Public Property ValidationFailureCause As eValidationFailureCause = eValidationFailureCause.None

        Public Property Value As Decimal
            Get
                Return m_d_Value
            End Get
            Set(ByVal value As Decimal)
                m_d_Value = value
                AfficherValeur()
            End Set
        End Property

        ''' <summary>Clears the amount and the error state.</summary>
        Public Sub Reset()
            Value = 0
            OnError = False
            OnGroupError = False
            ValidationFailureCause = eValidationFailureCause.None
        End Sub

        ' A zero amount shows as a blank box.
        Private Sub AfficherValeur()
            m_b_EnAffichage = True
            Me.Text = If(m_d_Value = 0, "", m_d_Value.ToString("#,##0.##", CultureInfo.CurrentCulture))
            m_b_EnAffichage = False
        End Sub

        ' Reads an amount as typed or as shown: currency sign, spaces and group separators are ignored.
        Private Shared Function LireMontant(ByVal psTexte As String, ByRef pdMontant As Decimal) As Boolean
            Dim sTexte As String = psTexte.Replace("$", "").Replace(ChrW(&HA0), "").Replace(ChrW(&H202F), "").Replace(" ", "").Trim
            Return Decimal.TryParse(sTexte, NumberStyles.Number, CultureInfo.CurrentCulture, pdMontant) _
                OrElse Decimal.TryParse(sTexte, NumberStyles.Number, CultureInfo.InvariantCulture, pdMontant)
        End Function

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not m_b_EnAffichage Then
                Dim dMontant As Decimal
                If Me.Text.Trim = "" Then
                    m_d_Value = 0
                ElseIf LireMontant(Me.Text, dMontant) Then
                    m_d_Value = dMontant
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            MyBase.OnValidating(e)
            Dim dMontant As Decimal
            Dim eCause As eValidationFailureCause = eValidationFailureCause.None

            If Me.Text.Trim = "" Then
                m_d_Value = 0
                If Not AllowLeavingOfBlankControl Then eCause = eValidationFailureCause.RequiredButEmpty
            ElseIf Not LireMontant(Me.Text, dMontant) Then
                eCause = eValidationFailureCause.NotAValidNumber
            Else
                m_d_Value = dMontant
                If dMontant < MinRange OrElse dMontant > MaxRange Then
                    eCause = eValidationFailureCause.ValueOutsideInterval
                ElseIf Precision > 0 AndAlso dMontant Mod Precision <> 0 Then
                    eCause = eValidationFailureCause.NotAMultipleCustomPrecision
                Else
                    AfficherValeur()
                End If
            End If

            ValidationFailureCause = eCause
            If eCause = eValidationFailureCause.None Then
                OnError = False
                RaiseEvent ValidatedOk()
            Else
                OnError = True
                RaiseEvent ValidationFailed(eCause)
            End If
        End Sub

    End Class

End Namespace

Namespace LS_dotNetControls

    ''' <summary>The same box under the name most forms use.</summary>
    Public Class MoneyTextBox
        Inherits BelneLin.MoneyTextBox
    End Class

End Namespace
