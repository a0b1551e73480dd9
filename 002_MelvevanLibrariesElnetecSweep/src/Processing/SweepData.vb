Namespace Processing
Partial Class SweepData
End Class
End Namespace
