/*
 * Declares an empty internal class, usable only inside its assembly.
 */
namespace Torrinia.DTO
{
    class UfDTO
    {
    }
}
