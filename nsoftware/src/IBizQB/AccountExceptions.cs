namespace nsoftware.IBizQB {
}
