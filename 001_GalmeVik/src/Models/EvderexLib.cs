// The company library namespace that VideoPlayerVgViewModel imports; it uses none of its types.
namespace EvderexLib
{
}
