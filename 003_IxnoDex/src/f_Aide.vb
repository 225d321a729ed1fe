' Shows an RTF help file in a rich text box and, for the occupation lists only, offers a text
' search over it. SET_Fichier_Aide is called before showing the form: it sets the language
' strings, loads the file, resets the search state and shows or hides the search panel. The
' button, or Enter in the text box, searches onward from the last match while the search text
' stays the same. Option Compare Text makes the file-name and search-text comparisons here
' case-insensitive.
Option Compare Text

Public Class f_Aide

#Region "const / Var"
    ' Nom de la forme
    Const cMOD_NAME As String = "Forme f_Aide()"
    ''' <summary>
    ''' Text of the last search, so the next click can tell a repeat from a new search.
    ''' </summary>
    Private recherchePrecedente As String = ""
    ''' <summary>
    ''' Start of the last match, or -1 after a failed search.
    ''' </summary>
    Private recherchePosition As Integer = 0
    Private rechercheFin As String = ""
    Private rechercheVide As String = ""
#End Region


#Region "Constructeur / Destructeur"


    Public Sub New()

        'Add any initialization after the InitializeComponent() call.
        InitializeComponent()

    End Sub 'New


    Friend Sub SET_Fichier_Aide(ByVal Nom_Fichier As String, ByVal Titre As String)
        '*-----------------------------------------------------------------------------
        '* Fonction     : Chargement du fichier Help dans la forme f_Aide() 
        '* Date création: ???
        '*
        '*
        '*-----------------------------------------------------------------------------
        Dim titreHeader As String = ""
        Dim pathFichier As String ' Chemin d'accès et nom du fichier aide 

        Try
            ' Any value other than "F" or "A" leaves the title prefix empty, the button text as
            ' designed, and both search messages empty.
            Select Case g_s_Lang
                Case "F"
                    titreHeader = "Velretro Assurance - Aide - "
                    Me.Button1.Text = "Rechercher"
                    rechercheFin = "Fin de la liste"
                    rechercheVide = "Élément Introuvable"
                Case "A"
                    titreHeader = "Velretro Assurance - Help - "
                    Me.Button1.Text = "Search"
                    rechercheFin = "End"
                    rechercheVide = "Not Found"
            End Select
            ' The file is read from the application's own directory.
            pathFichier = AddBackslash(My.Application.Info.DirectoryPath.ToString, "\")
            With Me.RTB_Aide
                'Charger le fichier aide
                .LoadFile(pathFichier & Nom_Fichier)
            End With
            ' Resetting here keeps a search from continuing at positions that belonged to the
            ' previously loaded file.
            recherchePrecedente = ""
            recherchePosition = 0

            ' Only these four lists get the search panel. Every other file collapses it.
            If Nom_Fichier = "Liste_Occupations_an.rtf" Or Nom_Fichier = "Liste_Occupations_fr.rtf" Or _
                Nom_Fichier = "Liste_Occupations_Paire_an.rtf" Or Nom_Fichier = "Liste_Occupations_Paire_fr.rtf" Then
                Me.RTB_Aide.Select(0, 0)
                Me.RTB_Aide.Focus()
                Me.TextBox1.Show()
                Me.Button1.Show()
                Me.TextBox1.Text = ""
                Me.TextBox1.Focus()
                Me.SplitContainer1.Panel1Collapsed = False
                Me.SplitContainer1.Panel1.Show()

            Else
                Me.TextBox1.Hide()
                Me.Button1.Hide()
                Me.SplitContainer1.Panel1Collapsed = True
                Me.SplitContainer1.Panel1.Hide()

            End If

            Me.Text = titreHeader & Titre

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub SET_Fichier_Aide()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, _
                   MsgBoxStyle.Exclamation) 'Sub SET_Fichier_Aide()
        End Try
    End Sub
#End Region

#Region "Methodes"

    Public Sub f_Aide_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing only hides the form so the same instance can be reloaded and shown again; an
        ' Application.Exit call or a Windows shutdown or logoff still lets it close.
        If e.CloseReason <> CloseReason.ApplicationExitCall AndAlso e.CloseReason <> CloseReason.WindowsShutDown Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub f_Aide_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ShowIcon = False
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim pos As Integer = 0
        ' A repeated text resumes one character past the last match. After a miss the position
        ' becomes -1, so the next click starts again from 0. For example, a match at 10 is
        ' followed by a search from 11; if that fails, the end message shows, and the next click
        ' wraps to 0. The end message is skipped when the last position was 0 or -1.
        If recherchePrecedente = Me.TextBox1.Text Then
            pos = Rechercher(Me.TextBox1.Text, recherchePosition + 1)
            If ((pos = -1) And (recherchePosition > 0)) Then
                MsgBox(rechercheFin)
            End If
            recherchePosition = pos
        Else
            recherchePosition = 0
            pos = Rechercher(Me.TextBox1.Text, recherchePosition)
            recherchePosition = pos
            recherchePrecedente = Me.TextBox1.Text
            If recherchePosition = -1 Then
                MsgBox(rechercheVide)
            End If
        End If

    End Sub

    Private Function Rechercher(ByVal texte As String, ByVal start As Integer) As Integer
        Dim pos As Integer = -1
        Dim Rtn As Integer = -1

        ' An empty text or a negative start returns -1 without searching.
        If (texte.Length > 0 And start >= 0) Then
            Rtn = Me.RTB_Aide.Find(texte, start, RichTextBoxFinds.None)
            If Rtn >= 0 Then
                ' The selection length comes from the text box, which matches texte because every
                ' caller passes TextBox1.Text.
                Me.RTB_Aide.Select(Rtn, Me.TextBox1.TextLength)
                Me.RTB_Aide.Focus()
            End If
        End If
        Return Rtn

    End Function


    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter runs the same search as clicking the button.
        If e.KeyCode = Keys.Enter Then
            Call Button1_Click(sender, e)
        End If
    End Sub
#End Region

End Class
