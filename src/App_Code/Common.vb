Imports System.Configuration
Imports System.Web
Imports Npgsql

Namespace Passwordstate.Common

    Public Module CommonFunctions

        ' Runs a query on the database named in web.config; the values stand in the SQL as @p0, @p1, ...
        Public Function QueryTable(ByVal SQL As String, ByVal ParamArray Values() As Object) As DataTable
            ' The connection lives only for this call, and the reader's rows are loaded into the
            ' table before it closes. Queries and UPDATE or DELETE statements all run through
            ' here.
            Dim dt As New DataTable
            Using conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                Using cmd As New NpgsqlCommand(SQL, conn)
                    For i As Integer = 0 To Values.Length - 1
                        ' Names follow position: the first value binds @p0, the second @p1, so the
                        ' values must come in the order their placeholders are numbered.
                        cmd.Parameters.AddWithValue("p" & i, Values(i))
                    Next
                    conn.Open()
                    dt.Load(cmd.ExecuteReader())
                End Using
            End Using
            Return dt
        End Function

        Public Sub QuerySessionStatus(ByVal PageURL As String)
            If HttpContext.Current.Session("UserID") Is Nothing Then
                ' Redirect with one argument ends the response, so a page that calls this stops
                ' when no UserID is in the session. The page path goes along URL-encoded as
                ' ReturnUrl.
                HttpContext.Current.Response.Redirect("/signin.aspx?ReturnUrl=" & HttpUtility.UrlEncode(PageURL))
            End If
        End Sub

        Public Function QuerySystemSettings() As DataTable
            Return QueryTable("SELECT * FROM SystemSettings")
        End Function

        Public Function ReturnCSSStyling() As String
            Dim Styling As String = ""
            ' Each row overwrites Styling, so with several settings rows the last one wins, and
            ' with no rows the result is an empty string.
            For Each dr As DataRow In QuerySystemSettings().Rows
                Styling = "<style type=""text/css"">body { font-family: " & dr("FontFamily").ToString & "; font-size: " & dr("FontSize").ToString & "; }</style>"
            Next
            Return Styling
        End Function

    End Module

End Namespace
