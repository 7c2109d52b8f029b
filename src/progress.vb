''' <summary>
''' The "Create Database" window that DataCreat.CreateData steps while it makes the tables.
''' </summary>
Public Class progress
End Class
