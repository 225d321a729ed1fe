Option Compare Text

Partial Public Class f_Client
    Inherits System.Windows.Forms.Form

#Region "Events Forme"


    ''' <summary>
    ''' The combos are filled first, and m_b_Fin_Load is set only if that returns without an
    ''' exception. INIT_Langue runs after it, so it always sees the flag already True.
    ''' </summary>
    Sub fClient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Raised before any step runs. The Finally block clears it, so it is False after Load
            ' even when a step throws.
            m_b_Loading = True

            ' Chargement des combos Sexe et Fumeur
            LOAD_CBO_Sexe_Fumeur()

            ' Chargement de forme terminé
            m_b_Fin_Load = True

            ' Initialisation de la langue
            INIT_Langue()

        Catch ex As Exception
            ' Any exception from the steps above ends here and is shown as a message naming the
            ' form and the method. It is not rethrown, so the form still opens, and the steps
            ' after the failing one are skipped.
            MsgBox("Forme Client" & vbCrLf & " Sub  fClient_Load()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Runs on success and failure alike, so no path out of Load leaves the flag set.
            m_b_Loading = False
        End Try

    End Sub

#End Region


End Class
