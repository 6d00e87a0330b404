/*
 * Compares and subtracts ACL entries. IsEqualAcl defines equality, FindAclItem searches a list
 * linearly with it, and SubAclItems uses both to remove every matching entry from a copy.
 */
using System;
using JalteTia.IndexServer;
namespace JalteTia.IndexServerFW.Utils
{
	public class AclHelper
	{

		/// <returns>Liefert TRUE, wenn die AclItems gleich sind.</returns>
		public static bool IsEqualAcl(AclItem a, AclItem b) {
			if (a.type != b.type) {
				return false;
			}
			if(a.type==1 || 
				a.type==0 || 
				a.type==10){
				// compare ids
				if (a.id != b.id) {
					return false;
				}
				else if(a.type==1 || a.type==0){
					//compare rights
					if (a.access != b.access) {
						return false;
					}
					System.Collections.Generic.List<int> aIds = new System.Collections.Generic.List<int>();
					System.Collections.Generic.List<int> bIds = new System.Collections.Generic.List<int>();
					aIds.Add(a.id);
					bIds.Add(b.id);
					if (a.type == 0) {
						if (a.andGroups != null) {
							foreach (IdName idName in a.andGroups) {
								aIds.Add(idName.id);
							}
						}
						if (b.andGroups != null) {
							foreach (IdName idName in b.andGroups) {
								bIds.Add(idName.id);
							}
						}
					}
					if (aIds.Count != bIds.Count) {
						return false;
					}
					aIds.Sort();
					bIds.Sort();
					for (int i = 0; i < aIds.Count; ++i) {
						if (!aIds[i].Equals(bIds[i]))
							return false;
					}
				}
			}
			return true;
		}

		public static int FindAclItem(System.Collections.Generic.List<AclItem> acl, AclItem findMe) {
			for (int i = 0; i < acl.Count; ++i) {
				if (IsEqualAcl(acl[i], findMe)) {
					return i;
				}
			}
			return -1;
		}

		/// <summary>
		/// Works on copies and leaves the input array untouched. The while loop removes repeated
		/// matches, since FindAclItem returns only the first index on each call.
		/// </summary>
		public static AclItem[] SubAclItems(AclItem[] acl, AclItem[] toRemove) {
			System.Collections.Generic.List<AclItem> lst = new System.Collections.Generic.List<AclItem>(acl.Length);
			foreach (AclItem ai in acl) {
				lst.Add(new AclItem(ai));
			}
			foreach (AclItem removeMe in toRemove) {
				int removeMePos = -1;
				while ((removeMePos = FindAclItem(lst, removeMe)) >= 0) {
					lst.RemoveAt(removeMePos);
				}
			}
			return lst.ToArray();
		}


	}
}
