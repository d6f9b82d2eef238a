/*
 * Plain data holder pairing an integer code with a string name.
 */
namespace ZenmeNix.DTO
{
    public class TransportadoraDTO
    {
        public int CodTransp { get; set; }
        public string NReduzTransp { get; set; }
    }
}
