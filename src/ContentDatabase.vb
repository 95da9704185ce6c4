' Stores a list of Deck objects in one XML file at directoryPath & fileName by wrapping them in a
' CurrentDatabase and running XmlSerializer over it. Both methods return True only when an
' exception was caught. They return False on success, and load also returns False when no file
' exists yet. Save replaces the whole file, while load hands the caller a new list through ByRef.
' When loading fails, the user is asked whether to delete the file.
Imports System.IO
Imports System.Xml.Serialization



Public Class ContentDatabase

    ''' <summary>
    ''' The two fields are joined by plain concatenation, so directoryPath must end with a
    ''' separator: "C:\Data" &amp; "db.xml" gives "C:\Datadb.xml".
    ''' </summary>
    Public directoryPath As String = Nothing
    Public fileName As String = Nothing

    Public Sub New(ByVal dirPath As String, ByVal file As String)
        directoryPath = dirPath
        fileName = file
    End Sub

    Public Function saveCurrentDeckSettings(ByRef allDecks As List(Of Deck)) As Boolean
        Dim writer As FileStream = Nothing

        Try
            ' save settings
            Dim currentDB As New CurrentDatabase
            currentDB.allDecks = allDecks

            Dim serializer As XmlSerializer = New XmlSerializer(GetType(CurrentDatabase))
            ' FileMode.Create truncates any existing file, so every save replaces the previous
            ' database completely.
            writer = New FileStream(directoryPath & fileName, FileMode.Create)
            serializer.Serialize(writer, currentDB)
            writer.Close()

            Return False

        Catch ex As Exception
            ' writer is still Nothing if the failure came before the file was opened.
            If writer IsNot Nothing Then
                writer.Close()
            End If
            MessageBox.Show("Serialization Save Error.", "Program Termination Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Return True
        End Try
    End Function

    Public Function loadCurrentDeckSettings(ByRef allDecks As List(Of Deck)) As Boolean
        Dim reader As FileStream = Nothing

        Try
            ' When the file is missing, allDecks is left untouched, so the caller keeps whatever
            ' list it passed in.
            If (Not My.Computer.FileSystem.FileExists(directoryPath & fileName)) Then
                ' first time running app
                Return False
            End If

            Dim serializer As XmlSerializer = New XmlSerializer(GetType(CurrentDatabase))
            reader = New FileStream(directoryPath & fileName, FileMode.Open)

            Dim currentDB As CurrentDatabase = CType(serializer.Deserialize(reader), CurrentDatabase)

            ' This assignment replaces the caller's list reference with the deserialized list
            ' rather than adding items to the existing one.
            allDecks = currentDB.allDecks

            reader.Close()

            Return False

        Catch ex As Exception
            If reader IsNot Nothing Then
                reader.Close()
            End If

            Dim createResponse As DialogResult = MessageBox.Show("Study Cardz database file corrupted!" & vbNewLine & vbNewLine & _
                                                     "If you create a new database file, your program will work propery again, but you will lose all previously saved information." & vbNewLine & vbNewLine & _
                                                     "If you do not create a new database file, your program may never work again." & vbNewLine & vbNewLine & _
                                                     "Create new database file?", _
                                                     "Fatal Termination Error - Deserialization Database Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            If (createResponse = Windows.Forms.DialogResult.Yes) Then
                ' Once the file is deleted, the next load finds nothing and takes the first-run
                ' path above.
                File.Delete(directoryPath & fileName)
                MessageBox.Show("The previous Study Cardz directory and database have successfully been erased." & vbNewLine & vbNewLine & _
                                "Please restart the program.", "Study Cardz Database Reformat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' True is returned whichever button was pressed. Yes deletes the database file first.
            Return True
        End Try
    End Function

End Class
