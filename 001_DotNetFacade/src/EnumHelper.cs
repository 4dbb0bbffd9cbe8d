/*
 * Enums for the facade: SaveType routes each saved record, SaveStatus flags a failed save, and
 * ContainerPrivilege names reach the service as strings.
 */
namespace DotNetFacade {
    public enum SaveType {
        Insert,
        Update,
        Delete
    }

    public enum ContainerOperation {
        Save,
        None
    }

    public enum SaveStatus {
        Success,
        Failure
    }

    public enum ContainerPrivilege {
        CanViewContainer,
        CanEditContainer,
        CanAssignContainer,
        CanStatusContainer,
        CanSignContainer,
        CanAssignPrevilegesContainer
    }
}
