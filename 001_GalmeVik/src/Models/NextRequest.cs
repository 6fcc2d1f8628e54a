namespace GalmeVik.Models
{
    /// <summary>
    /// What the player is asked to do next; Close once PrepareToClose has run.
    /// </summary>
    public enum NextRequest
    {
        Undefined,
        Close
    }
}
