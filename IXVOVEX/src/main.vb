' Reads a local settings file to build two OleDb connection strings, stores them on a
' caller-supplied user object and test-opens each one, showing a message box when a connection
' fails. It also declares record classes whose reset methods put every field back to a fixed
' value, and a holder that bundles a DataTable, data adapter and command builder with a method
' that disposes them. Pre_Cns is the entry point, and StrCn fills in Unita, Cn, CnCL and Cn07 on
' the user object it is given.
Imports OleDb


Public Class ClaP

    ''' <summary>
    ''' Hands the same user object to StrCn, so the caller sees the connection strings and opened
    ''' state written onto it.
    ''' </summary>
    Sub Pre_Cns(ByRef xUSR As ClaUtili.cUser)


        StrCn(xUSR)

    End Sub


    Private Sub StrCn(ByRef xUs As ClaUtili.cUser)

        Dim ArrCon(44) As String
        Dim xUniCL As String
        Dim xUni As String
        Dim nr As Integer = 0

        Try


            ' The relative name is resolved against the current working directory. If the file is
            ' absent, every ArrCon entry stays Nothing, which VB string concatenation treats as
            ' empty.
            If System.IO.File.Exists("connessione.txt") Then

                ' Uses the fixed file number 1 for the whole read.
                FileOpen(1, "connessione.txt", OpenMode.Input)


                Do While Not EOF(1)
                    ArrCon(nr) = LineInput(1)
                    If ArrCon(0) <> "" Then
                        xUs.Unita = ArrCon(0) + "\"
                    End If
                    nr = nr + 1
                Loop

                FileClose(1)
            End If
        Catch ex As Exception

        End Try

        ' For example, a first line of C:\Data gives Unita C:\Data\ and xUni C:\Data\ASL.dll.
        xUni = xUs.Unita + "ASL.dll"
        xUniCL = xUs.Unita + "CL.dll"

        xUs.Cn.ConnectionString = ArrCon(1) + xUni + "'"
        xUs.CnCL.ConnectionString = ArrCon(2) + xUniCL + "'"


        Try
            ' Only a closed connection is tried. If Open throws, Chiudi_DB and the Cn07 assignment
            ' are skipped.
            If xUs.Cn.State = ConnectionState.Closed Then
                xUs.Cn.Open()
                xUs.Chiudi_DB(xUs.Cn)
                xUs.Cn07 = xUs.Cn
            End If
        Catch ex As Exception
            MsgBox("Provide ASL non corretto" + vbLf + vbLf + ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try

        Try
            If xUs.CnCL.State = ConnectionState.Closed Then
                xUs.CnCL.Open()
                xUs.Chiudi_DB(xUs.CnCL)
            End If
        Catch ex As Exception
            MsgBox("Provide CL non corretto" + vbLf + vbLf + ex.Message, MsgBoxStyle.Critical, "Errore")
        End Try


    End Sub


End Class

Public Class ClasRec


    ''' <summary>
    ''' Holds one registry record as strings that all start empty.
    ''' </summary>
    Public Class cRecANA
        Public nAutorizzazione As String = ""
        Public Scomparso As String = ""
        Public DataScomparso As String = ""
        Public Nominativo As String = ""
        Public CodiceFiscale As String = ""
        Public Sesso As String = ""
        Public NatoIL As String = ""
        Public NatoA As String = ""
        Public IndirizzoN As String = ""
        Public ResidenteIN As String = ""
        Public Nota As String = ""
        Public Nota2 As String = ""
        Public Telefono As String = ""
        Public nFater As String = ""
        Public nSesat As String = ""
        Public AltroNomeDestinazione As String = ""
        Public IndirizzoLocalita As String = ""
        Public NotaConsegna As String = ""
        Public TelConsegna As String = ""
        Public TelefonoDestinatario As String = ""
        Public DataPrimaFornitura As String = ""
        Public DataVariaFornitura As String = ""
        Public DataVariaIndirizzo As String = ""
        Public DataValiditaSospensione As String = ""
        Public DataRiattivaFornitura As String = ""
        Public DataPrimaFornitura_sesat As String = ""
        Public DataVariaFornitura_sesat As String = ""
        Public DataVariaIndirizzo_sesat As String = ""
        Public DataValiditaSospensione_sesat As String = ""
        Public DataRiattivaFornitura_sesat As String = ""
        Public Numero_Scheda As String = ""
        Public Data_Emissa_Scheda As String = ""

        ''' <summary>
        ''' Works on the record passed in, not on Me. Numero_Scheda and Data_Emissa_Scheda are reset
        ''' to "/", so a reset record differs from a newly created one, where they are "".
        ''' </summary>
        Public Sub AzzeroRecAnagrafica(ByRef RecAna As cRecANA)

            RecAna.CodiceFiscale = ""
            RecAna.nAutorizzazione = ""
            RecAna.Scomparso = ""
            RecAna.DataScomparso = ""
            RecAna.Nominativo = ""
            RecAna.Sesso = ""
            RecAna.NatoIL = ""
            RecAna.NatoA = ""
            RecAna.IndirizzoN = ""
            RecAna.ResidenteIN = ""
            RecAna.Nota = ""
            RecAna.Nota2 = ""
            RecAna.Telefono = ""
            RecAna.nFater = ""
            RecAna.nSesat = ""
            RecAna.AltroNomeDestinazione = ""
            RecAna.IndirizzoLocalita = ""
            RecAna.NotaConsegna = ""
            RecAna.TelConsegna = ""
            RecAna.TelefonoDestinatario = ""
            RecAna.DataPrimaFornitura = ""
            RecAna.DataVariaFornitura = ""
            RecAna.DataVariaIndirizzo = ""
            RecAna.DataValiditaSospensione = ""
            RecAna.DataRiattivaFornitura = ""
            RecAna.DataPrimaFornitura_sesat = ""
            RecAna.DataVariaFornitura_sesat = ""
            RecAna.DataVariaIndirizzo_sesat = ""
            RecAna.DataValiditaSospensione_sesat = ""
            RecAna.DataRiattivaFornitura_sesat = ""
            RecAna.Numero_Scheda = "/"
            RecAna.Data_Emissa_Scheda = "/"

        End Sub

    End Class
    ''' <summary>
    ''' AttivoAN and NonCodiceN default to "N", and Quota defaults to "0".
    ''' </summary>
    Public Class cRecCategorie
        Public CodiceFiscale_Categoria As String = ""
        Public TipoFornitura As String = ""
        Public MesePartenza As String = ""
        Public Periodi As String = ""
        Public AttivoAN As String = "N"
        Public NonCodiceN As String = "N"
        Public Quota As String = "0"
        Public NomeScheda As String = ""

        ''' <summary>
        ''' Periodi is reset to "3", while a new instance starts with "".
        ''' </summary>
        Public Sub AzzeroRecCategorie(ByRef xRec_Cat As cRecCategorie)

            xRec_Cat.CodiceFiscale_Categoria = ""
            xRec_Cat.TipoFornitura = ""
            xRec_Cat.MesePartenza = ""
            xRec_Cat.Periodi = "3"
            xRec_Cat.AttivoAN = "N"
            xRec_Cat.NonCodiceN = "N"
            xRec_Cat.Quota = "0"
            xRec_Cat.NomeScheda = ""

        End Sub
    End Class
    Public Class cRecAusili
        Public Codice As String = ""
        Public Descrizione As String = ""
        Public UM As String = ""
        Public PzConfezione As String = ""
        Public Valore As String = ""
        Public V1 As String = ""
        Public V2 As String = ""

        ''' <summary>
        ''' Sets every field back to "", matching the initial values.
        ''' </summary>
        Public Sub AzzeroRecordAusili(ByRef xRec_Aus As cRecAusili)
            xRec_Aus.Codice = ""
            xRec_Aus.Descrizione = ""
            xRec_Aus.UM = ""
            xRec_Aus.PzConfezione = ""
            xRec_Aus.Valore = ""
            xRec_Aus.V1 = ""
            xRec_Aus.V2 = ""
        End Sub
    End Class

    Public Class cRecMovimento
        Public CodiceMov_Rigo As String = ""
        Public TipoCategoria As String = ""
        Public Data As String = ""
        Public DataMeseAnno As String = ""
        Public CodiceFiscaleUtente As String = ""
        Public TipoFornitura As String = ""
        Public Periodo As String = ""
        Public Codice As String = ""
        Public Qta As String = "1"
        Public Valore As String = "0"
        Public Nome_Mese As String = ""

        ''' <summary>
        ''' Although the parameter is ByVal, it is a class reference, so the caller's object is
        ''' modified. Qta and Valore go back to "1" and "0", matching the initializers.
        ''' </summary>
        Public Sub AzzeroRecordMovimento(ByVal RecMov As cRecMovimento)
            RecMov.TipoCategoria = ""
            RecMov.CodiceMov_Rigo = ""
            RecMov.Data = ""
            RecMov.DataMeseAnno = ""
            RecMov.CodiceFiscaleUtente = ""
            RecMov.TipoFornitura = ""
            RecMov.Periodo = ""
            RecMov.Codice = ""
            RecMov.Qta = "1"
            RecMov.Valore = "0"
            RecMov.Nome_Mese = ""

        End Sub
    End Class

    Public Class cRitorno
        Public R1 As String = ""
        Public R2 As String = ""
        Public R3 As String = ""

    End Class

End Class
''' <summary>
''' Groups the objects used for one table load so they can be passed around and disposed together.
''' Dro holds a current row.
''' </summary>
Public Class Cla_DaDt

    Public Dt As New DataTable
    Public Da As New OleDbDataAdapter
    Public Dro As DataRow = Nothing
    Public Cb As New OleDbCommandBuilder

    ''' <summary>
    ''' Disposes the members of the instance passed in, which need not be Me. Each call has its own
    ''' Try so that one failure does not stop the others. Dro is left untouched, and the fields
    ''' still refer to the disposed objects afterwards.
    ''' </summary>
    Sub DDisponi(ByRef cDaDt As Cla_DaDt)

        Try
            cDaDt.Dt.Dispose()
        Catch ex As Exception

        End Try
        Try
            cDaDt.Da.Dispose()
        Catch ex As Exception

        End Try
        Try
            cDaDt.Cb.Dispose()
        Catch ex As Exception

        End Try

    End Sub

End Class
