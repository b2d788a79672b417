/*
 * Implements the _DFaceTrackingEvents interface and keeps the AxFaceTracking instance passed to
 * its constructor.
 */
using System.Runtime.InteropServices.ComTypes;
using System.Security.Permissions;
using System.Windows.Forms;


namespace AxFaceTrackingLib {
	public class AxFaceTrackingEventMulticaster : FaceTrackingLib._DFaceTrackingEvents {
		
		private AxFaceTracking	parent;
		public	AxFaceTrackingEventMulticaster( AxFaceTracking parent )
		{
			 // No null check, so a null parent is stored as given.
			 this.parent =  parent;
		}
	}
}
