Partial Class Missions
    Partial Class MissionsDataTable

    End Class

End Class
