// Stand-in for the paint program hello.jar, which is not part of this project: it prints one
// line and ends, so that the Paint tile's run-and-wait has a real program to start.
public class Hello {
    public static void main(String[] args) {
        System.out.println("hello.jar: paint program stand-in ran");
    }
}
