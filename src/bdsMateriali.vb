Partial Class bdsMateriali
End Class

Namespace bdsMaterialiTableAdapters
	
End Namespace
