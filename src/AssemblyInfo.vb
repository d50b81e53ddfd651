Imports System.Reflection


Public Class AssemblyInfo
	Dim myType As Type = GetType(form_NoteIcon)

	Public ReadOnly Property AsmName() As String
		Get
			AsmName = myType.Assembly.GetName.Name
		End Get
	End Property

	Public ReadOnly Property AsmFQName() As String
		Get
			AsmFQName = myType.Assembly.GetName.FullName
		End Get
	End Property

	Public ReadOnly Property ConfigType() As String
		Get
			Dim ConfigAttributeType As Type = _
			 GetType(System.Reflection.AssemblyConfigurationAttribute)
			Dim Attributes() As Object = _
			 myType.Assembly.GetCustomAttributes(ConfigAttributeType, False)
			Dim attribInfo As AssemblyConfigurationAttribute = _
			 CType(Attributes(0), AssemblyConfigurationAttribute)
			ConfigType = attribInfo.Configuration
		End Get
	End Property

	Public ReadOnly Property CodeBase() As String
		Get
			CodeBase = myType.Assembly.CodeBase
		End Get
	End Property

	Public ReadOnly Property Copyright() As String
		Get
			Dim CopyrightAttributeType As Type = _
			 GetType(System.Reflection.AssemblyCopyrightAttribute)
			Dim Attributes() As Object = _
			 myType.Assembly.GetCustomAttributes(CopyrightAttributeType, False)
			Dim attribInfo As AssemblyCopyrightAttribute = _
			 CType(Attributes(0), AssemblyCopyrightAttribute)
			Copyright = attribInfo.Copyright
		End Get
	End Property

	Public ReadOnly Property Company() As String
		Get
			Dim CompanyAttributeType As Type = _
			 GetType(System.Reflection.AssemblyCompanyAttribute)
			Dim Attributes() As Object = _
			 myType.Assembly.GetCustomAttributes(CompanyAttributeType, False)
			Dim attribInfo As AssemblyCompanyAttribute = _
			 CType(Attributes(0), AssemblyCompanyAttribute)
			Company = attribInfo.Company
		End Get
	End Property

	Public ReadOnly Property Description() As String
		Get
			Dim DescAttributeType As Type = _
			 GetType(System.Reflection.AssemblyDescriptionAttribute)
			Dim Attributes() As Object = _
			 myType.Assembly.GetCustomAttributes(DescAttributeType, False)
			Dim attribInfo As AssemblyDescriptionAttribute = _
			 CType(Attributes(0), AssemblyDescriptionAttribute)
			Description = attribInfo.Description
		End Get
	End Property

	Public ReadOnly Property Product() As String
		Get
			Dim ProductAttributeType As Type = _
			 GetType(System.Reflection.AssemblyProductAttribute)
			Dim Attributes() As Object = _
			 myType.Assembly.GetCustomAttributes(ProductAttributeType, False)
			Dim attribInfo As AssemblyProductAttribute = _
			 CType(Attributes(0), AssemblyProductAttribute)
			Product = attribInfo.Product
		End Get
	End Property

	Public ReadOnly Property Title() As String
		Get
			Dim TitleAttributeType As Type = _
			 GetType(System.Reflection.AssemblyTitleAttribute)
			Dim Attributes() As Object = _
			 myType.Assembly.GetCustomAttributes(TitleAttributeType, False)
			Dim attribInfo As AssemblyTitleAttribute = _
			 CType(Attributes(0), AssemblyTitleAttribute)

			Title = attribInfo.Title
		End Get
	End Property

	Public ReadOnly Property Version() As String
		Get
			Version = myType.Assembly.GetName.Version.ToString
		End Get
	End Property

	Public ReadOnly Property VersionMajor() As String
		Get
			VersionMajor = CStr(myType.Assembly.GetName.Version.Major)
		End Get
	End Property

	Public ReadOnly Property VersionMinor() As String
		Get
			VersionMinor = CStr(myType.Assembly.GetName.Version.Minor)
		End Get
	End Property
End Class
