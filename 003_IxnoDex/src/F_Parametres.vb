Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Paramètres T10/T20 par défaut (t_CdRomConfig) : soumission abrégée et les trois capitaux. fMain lit
''' le résultat après ShowDialog et le pousse dans les formes produits déjà créées.
''' </summary>
Public Class F_Parametres

    Const cMOD_NAME As String = "Forme Paramètres"
    ''' <summary>
    ''' m_b_ASauver becomes True only after the UPDATE has run. Closing with Annuler or with the
    ''' window's close button leaves it False, so isNeedToBeSaved reports that nothing was written.
    ''' </summary>
    Private m_b_ASauver As Boolean = False

    Friend ReadOnly Property isNeedToBeSaved() As Boolean
        Get
            Return m_b_ASauver
        End Get
    End Property

    Friend ReadOnly Property isSommaireT10T20Checked() As Boolean
        Get
            Return chk_SommaireT10T20.Checked
        End Get
    End Property

    Friend ReadOnly Property dCapAss1T10T20() As Decimal
        Get
            ' The three capitals are read back as Decimal. cmd_OK_Click stores them as Integer, so
            ' a read straight after a save can differ from what the table holds.
            Return txt_CapAss1.Value
        End Get
    End Property

    Friend ReadOnly Property dCapAss2T10T20() As Decimal
        Get
            Return txt_CapAss2.Value
        End Get
    End Property

    Friend ReadOnly Property dCapAss3T10T20() As Decimal
        Get
            Return txt_CapAss3.Value
        End Get
    End Property

    Private Sub F_Parametres_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oDefSession As New C_CdRomConfig
        Try
            ' Only "F" and "A" are handled. Any other language leaves the designer captions in
            ' place, but the values are still loaded below.
            Select Case g_s_Lang
                Case "F"
                    Me.Text = "Paramètres"
                    chk_SommaireT10T20.Text = "Soumission abrégée T10/T20"
                    lbl_CapAss.Text = "Capital assuré  :"
                    cmd_OK.Text = "Sauvegarder"
                    cmd_Annuler.Text = "Annuler"
                Case "A"
                    Me.Text = "Parameters"
                    chk_SommaireT10T20.Text = "T10/T20 short quote"
                    lbl_CapAss.Text = "Sum insured  :"
                    cmd_OK.Text = "Save"
                    cmd_Annuler.Text = "Cancel"
            End Select

            ' LoadConfig must run before the four properties are read, because they come from the
            ' configuration it loads.
            oDefSession.LoadConfig()
            chk_SommaireT10T20.Checked = oDefSession.ForceSommaireT10T20
            txt_CapAss1.Value = oDefSession.T10T20_CAPASS1
            txt_CapAss2.Value = oDefSession.T10T20_CAPASS2
            txt_CapAss3.Value = oDefSession.T10T20_CAPASS3
        Catch ex As Exception
            ' A load failure is only shown in a message box. The form still opens, with whichever
            ' controls were filled before the exception.
            MsgBox(cMOD_NAME & vbCrLf & " Sub F_Parametres_Load()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Écrit les valeurs dans t_CdRomConfig (les formes créées plus tard les lisent par C_CdRomConfig),
    ''' puis signale à fMain qu'elles sont à appliquer.
    ''' </summary>
    Private Sub cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_OK.Click
        Dim cnTaux As New OleDbConnection(GET_ConnectString_MDB(MDB_Code.Taux))
        Try
            cnTaux.Open()
            Using oleCmd As OleDbCommand = cnTaux.CreateCommand
                ' OleDb matches ? placeholders by position, not by name, so the AddWithValue calls
                ' must stay in the SET order. With no WHERE clause, every row of t_CdRomConfig
                ' receives these values.
                oleCmd.CommandText = "UPDATE t_CdRomConfig SET SommaireT10T20 = ?, CapAss1T10T20 = ?, CapAss2T10T20 = ?, CapAss3T10T20 = ?;"
                oleCmd.Parameters.AddWithValue("@SommaireT10T20", chk_SommaireT10T20.Checked)
                ' CInt rounds to the nearest even integer on .5, so 150000.5 is stored as 150000
                ' and 150001.5 as 150002. A value beyond Integer range throws, which the Catch
                ' reports, and nothing is saved.
                oleCmd.Parameters.AddWithValue("@CapAss1T10T20", CInt(txt_CapAss1.Value))
                oleCmd.Parameters.AddWithValue("@CapAss2T10T20", CInt(txt_CapAss2.Value))
                oleCmd.Parameters.AddWithValue("@CapAss3T10T20", CInt(txt_CapAss3.Value))
                oleCmd.ExecuteNonQuery()
            End Using
            ' The flag is set and the form closed only after ExecuteNonQuery returns. On failure
            ' the form stays open with the flag still False.
            m_b_ASauver = True
            Me.Close()
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub cmd_OK_Click()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Finally closes the connection on every path, including when Open itself failed,
            ' which OleDbConnection.Close tolerates.
            cnTaux.Close()
        End Try
    End Sub

End Class
