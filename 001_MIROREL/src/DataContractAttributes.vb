''' <summary>
''' Inside MIROREL, &lt;DataContract()&gt; binds here before any imported attribute.
''' </summary>
Friend NotInheritable Class DataContractAttribute
	Inherits Attribute
End Class

''' <summary>
''' The same holds for &lt;DataMember()&gt;.
''' </summary>
Friend NotInheritable Class DataMemberAttribute
	Inherits Attribute
End Class
