/*
 * Stand-in for the maker's licence provider, which cannot be had. It is not the real provider:
 * it grants no licence to anyone, so every control checked against it is refused with a
 * LicenseException. No key or setting makes it grant one.
 */
using System;
using System.ComponentModel;

namespace TalroRix
{
	public class TalroRixLicenseProvider : LicenseProvider
	{
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			if (allowExceptions)
				throw new LicenseException(type, instance, "No licence is available for " + type.FullName + ".");
			return null;
		}
	}
}
