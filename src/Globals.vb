Imports MySqlConnector

''' <summary>
''' The enums, settings and database connection shared by the whole program. Globals is a Module,
''' so AppEnums, AppSettings and AppGlobals are in scope in every file without an Imports line.
''' </summary>
Public Module Globals

    Public Class AppEnums
        Public Enum Language
            zh_cn
            zh_tw
            en_us
        End Enum
    End Class

    ''' <summary>
    ''' The settings in memory. LoadSettings reads them from the settings file beside the program,
    ''' WriteSettings writes them back, one NAME=value line each.
    ''' </summary>
    Public Class AppSettings
        Public Shared SETTINGS_GENERAL_LANGUAGE As AppEnums.Language
        Public Shared SETTINGS_PATH_LOGIN As String
        Public Shared SETTINGS_PATH_CHAR As String
        Public Shared SETTINGS_PATH_MAP As String
        Public Shared SETTINGS_DATABASE_HOST As String
        Public Shared SETTINGS_DATABASE_PORT As String
        Public Shared SETTINGS_DATABASE_NAME As String
        Public Shared SETTINGS_DATABASE_USER As String
        Public Shared SETTINGS_DATABASE_PASSWORD As String
        ''' <summary>
        ''' Rows kept in each server's list.
        ''' </summary>
        Public Shared SETTINGS_COMMAND_MAX As Integer

        Private Shared ReadOnly Property FilePath() As String
            Get
                Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings.ini")
            End Get
        End Property

        ''' <summary>
        ''' A missing file, or a name missing from it, leaves the values SettingsInitialize set.
        ''' </summary>
        Public Shared Sub LoadSettings()
            If Not IO.File.Exists(FilePath) Then Exit Sub

            For Each line As String In IO.File.ReadAllLines(FilePath)
                Dim index As Integer = line.IndexOf("="c)
                If index < 0 Then Continue For
                Dim value As String = line.Substring(index + 1)

                Select Case line.Substring(0, index).Trim()
                    Case "SETTINGS_GENERAL_LANGUAGE"
                        SETTINGS_GENERAL_LANGUAGE = CType([Enum].Parse(GetType(AppEnums.Language), value), AppEnums.Language)
                    Case "SETTINGS_PATH_LOGIN"
                        SETTINGS_PATH_LOGIN = value
                    Case "SETTINGS_PATH_CHAR"
                        SETTINGS_PATH_CHAR = value
                    Case "SETTINGS_PATH_MAP"
                        SETTINGS_PATH_MAP = value
                    Case "SETTINGS_DATABASE_HOST"
                        SETTINGS_DATABASE_HOST = value
                    Case "SETTINGS_DATABASE_PORT"
                        SETTINGS_DATABASE_PORT = value
                    Case "SETTINGS_DATABASE_NAME"
                        SETTINGS_DATABASE_NAME = value
                    Case "SETTINGS_DATABASE_USER"
                        SETTINGS_DATABASE_USER = value
                    Case "SETTINGS_DATABASE_PASSWORD"
                        SETTINGS_DATABASE_PASSWORD = value
                    Case "SETTINGS_COMMAND_MAX"
                        SETTINGS_COMMAND_MAX = CInt(value)
                End Select
            Next
        End Sub

        Public Shared Sub WriteSettings()
            IO.File.WriteAllLines(FilePath, New String() { _
                "SETTINGS_GENERAL_LANGUAGE=" & SETTINGS_GENERAL_LANGUAGE.ToString(), _
                "SETTINGS_PATH_LOGIN=" & SETTINGS_PATH_LOGIN, _
                "SETTINGS_PATH_CHAR=" & SETTINGS_PATH_CHAR, _
                "SETTINGS_PATH_MAP=" & SETTINGS_PATH_MAP, _
                "SETTINGS_DATABASE_HOST=" & SETTINGS_DATABASE_HOST, _
                "SETTINGS_DATABASE_PORT=" & SETTINGS_DATABASE_PORT, _
                "SETTINGS_DATABASE_NAME=" & SETTINGS_DATABASE_NAME, _
                "SETTINGS_DATABASE_USER=" & SETTINGS_DATABASE_USER, _
                "SETTINGS_DATABASE_PASSWORD=" & SETTINGS_DATABASE_PASSWORD, _
                "SETTINGS_COMMAND_MAX=" & SETTINGS_COMMAND_MAX.ToString()})
        End Sub
    End Class

    Public Class AppGlobals
        ''' <summary>
        ''' The connection the last DatabaseInitialize call opened, or Nothing when it failed.
        ''' CountHandler queries through it.
        ''' </summary>
        Public Shared Connection As MySqlConnection

        ''' <summary>
        ''' The defaults. The language is Simplified Chinese, as the designer's texts are.
        ''' </summary>
        Public Shared Sub SettingsInitialize()
            AppSettings.SETTINGS_GENERAL_LANGUAGE = AppEnums.Language.zh_cn
            AppSettings.SETTINGS_PATH_LOGIN = ""
            AppSettings.SETTINGS_PATH_CHAR = ""
            AppSettings.SETTINGS_PATH_MAP = ""
            AppSettings.SETTINGS_DATABASE_HOST = "127.0.0.1"
            AppSettings.SETTINGS_DATABASE_PORT = "3306"
            AppSettings.SETTINGS_DATABASE_NAME = "ragnarok"
            AppSettings.SETTINGS_DATABASE_USER = "ragnarok"
            AppSettings.SETTINGS_DATABASE_PASSWORD = "ragnarok"
            AppSettings.SETTINGS_COMMAND_MAX = 1000
        End Sub

        ''' <summary>
        ''' Opens a new connection to the database the settings name, in place of the last one.
        ''' Returns False when it cannot be opened.
        ''' </summary>
        Public Shared Function DatabaseInitialize() As Boolean
            If Not Connection Is Nothing Then Connection.Dispose()
            Connection = Nothing

            Try
                Dim builder As New MySqlConnectionStringBuilder
                builder.Server = AppSettings.SETTINGS_DATABASE_HOST
                builder.Port = CUInt(AppSettings.SETTINGS_DATABASE_PORT)
                builder.Database = AppSettings.SETTINGS_DATABASE_NAME
                builder.UserID = AppSettings.SETTINGS_DATABASE_USER
                builder.Password = AppSettings.SETTINGS_DATABASE_PASSWORD

                Dim newConnection As New MySqlConnection(builder.ConnectionString)
                newConnection.Open()
                Connection = newConnection
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Module
