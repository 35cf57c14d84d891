/*
 * Stores and restores stream records through ISerializable: a header with a four-part version, a
 * property count, a reserved word and a string, and name/value records, plus a binder that
 * resolves types by name alone. Each class writes its fields under fixed keys in GetObjectData and
 * reads the same keys in a private constructor that the formatter calls, so the key strings and
 * value types in both places must match exactly.
 */
using System;
using System.Runtime.Serialization;

namespace WELRONEX.MetaDraw {
	internal class AssemblyVersionBinder : SerializationBinder
	{
		/// <summary>
		/// Ignores assemblyName and passes only typeName to Type.GetType, which searches the
		/// calling assembly and the core library for a name without an assembly part, and returns
		/// null when nothing matches.
		/// </summary>
		public override Type BindToType(string assemblyName, string typeName)
		{
			Type type = Type.GetType(typeName);
			return type;
		}
	}

	//-------------------------------------
	[Serializable]
	internal class MDStreamHeader : ISerializable
	{
		//-------------------------------------
		private byte m_ubVerMajor;
		private byte m_ubVerMinor;
		private byte m_ubVerBuild;
		private byte m_ubRevision;
		private uint m_ulCount;
		private uint m_ulReserved;
		private string m_strSerNum;

		//-------------------------------------
		private MDStreamHeader(SerializationInfo pInfo, StreamingContext Context) {
			// A key that is absent from the stream makes the Get call throw
			// SerializationException.
			m_ubVerMajor = pInfo.GetByte("VerMajor");
			m_ubVerMinor = pInfo.GetByte("VerMinor");
			m_ubVerBuild = pInfo.GetByte("VerBuild");
			m_ubRevision = pInfo.GetByte("Revision");
			m_ulCount = pInfo.GetUInt32("PropCount");
			m_ulReserved = pInfo.GetUInt32("Reserved");
			m_strSerNum = pInfo.GetString("SerNumber");
		}
		//-------------------------------------
		public MDStreamHeader(int lPropCount, string strSerNum) {
			m_ubVerMajor = 2; m_ubVerMinor = 0; m_ubVerBuild = 1; m_ubRevision = 5;
			// In the default unchecked context a negative count wraps, so -1 becomes 4294967295.
			m_ulCount = (uint)lPropCount;
			m_ulReserved = 0;
			m_strSerNum = strSerNum;
		}
		//-------------------------------------
		public uint GetCount() {
			return m_ulCount;
		}
		//-------------------------------------
		// ISerializable member methods
		//-------------------------------------
		public virtual void GetObjectData(SerializationInfo pInfo, StreamingContext Context) {
			pInfo.AddValue("VerMajor", m_ubVerMajor);
			pInfo.AddValue("VerMinor", m_ubVerMinor);
			pInfo.AddValue("VerBuild", m_ubVerBuild);
			pInfo.AddValue("Revision", m_ubRevision);
			pInfo.AddValue("PropCount", m_ulCount);
			pInfo.AddValue("Reserved", m_ulReserved);
			pInfo.AddValue("SerNumber", m_strSerNum);
		}
	}
	//-------------------------------------
	[Serializable]
	internal class MDStreamData : ISerializable
	{
		//-------------------------------------
		private string m_strName;
		private object m_objValue;
		//-------------------------------------
		private MDStreamData(SerializationInfo pInfo, StreamingContext Context) {
			m_strName = pInfo.GetString("N");
			// Read back as object, the formatter rebuilds the value's actual type, so that type
			// must have been serializable when it was written.
			m_objValue = pInfo.GetValue("V", typeof(object));
		}
		//-------------------------------------
		public MDStreamData(string strName, object objValue) {
			m_strName = strName;
			m_objValue = objValue;
		}
		//-------------------------------------
		public string Name() {
			return m_strName;
		}
		//-------------------------------------
		public object Value() {
			return m_objValue;
		}
		//-------------------------------------
		// ISerializable member methods
		//-------------------------------------
		public virtual void GetObjectData(SerializationInfo pInfo, StreamingContext Context) {
			pInfo.AddValue("N", m_strName);
			pInfo.AddValue("V", m_objValue);
		}
	}
}
